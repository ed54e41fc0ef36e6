' Stand-in for Crystal Reports (its engine and its Windows Forms viewer), which can't be had here.
' A report keeps the rows and the parameter values that the program hands it, and the viewer lists
' them in table order; no .rpt design is loaded, nothing is laid out and nothing goes to a printer.
Imports System.ComponentModel

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

    Public Interface IParameterField
    End Interface
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    ''' <summary>
    ''' A report: the rows set by SetDataSource and the values set by SetParameterValue. Sections
    ''' and parameter fields come from a design, so without one both lists stay empty.
    ''' </summary>
    Public Class ReportDocument
        Inherits Component

        Friend Data As DataTable
        Friend ReadOnly Parameters As New Dictionary(Of String, Object)
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Data = dataTable
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            Parameters(name) = val
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New List(Of CrystalDecisions.Shared.IParameterField)
    End Class

    Public Class Section
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    ''' <summary>
    ''' Shows the report's parameter values above its rows, one label a row in table order.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits Panel

        Private ReadOnly Labels As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private ReadOnly Values As New Label With {.Dock = DockStyle.Top}
        Private Report As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Public Sub New()
            Controls.Add(Labels)
            Controls.Add(Values)
        End Sub

        Public Property ReportSource As Object
            Get
                Return Report
            End Get
            Set(ByVal value As Object)
                Report = value
                Labels.DataSource = Report.Data
                Values.Text = String.Join("   ", Report.Parameters.Select(Function(p) p.Key & ": " & p.Value))
            End Set
        End Property
    End Class
End Namespace
