' Exposes S24T2 as a cacheable Crystal Reports source that tools can place as a component. The
' ICachedReport properties return fixed values, and their setters ignore whatever is assigned.
' Each CreateReport call builds a new S24T2 that carries this component's Site.
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedS24T2

	Inherits Component
	Implements CrystalDecisions.ReportSource.ICachedReport

	Public Sub New()
		MyBase.New()
	End Sub

	#Region "ICachedReport Members"

    ''' <summary>
    ''' Always True; the setter discards its value, so assignment cannot turn caching off.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False, whatever is assigned.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Returns the library's default timeout constant; assigned values are ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New S24T2
        ' Copies this component's Site, so the new report sits in the same container.
        rpt.Site = Me.Site
        Return rpt
    End Function

		Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
			' No customized key is supplied for any request.
			Return Nothing
		End Function

	#End Region

End Class
