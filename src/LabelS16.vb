' Wraps the embedded Crystal Reports layout LabelS16.rpt in a strongly typed report class. It
' pairs that class with a component that the Crystal caching framework can use to build and cache
' instances. LabelS16 exposes the report's five sections and its first parameter field by fixed
' index. CachedLabelS16.CreateReport produces new LabelS16 objects on demand.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class LabelS16
    Inherits ReportClass
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Setters here and in the properties below discard any assignment, so these report identifiers
	''' cannot be changed at run time.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "LabelS16.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overrides Property NewGenerator() As Boolean
		Get
			Return true
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overrides Property FullResourceName() As String
		Get
			' Names the manifest resource, namespace prefix plus file name, from which the report
			' definition is loaded. Renaming or moving the .rpt file requires changing this string
			' to match.
			Return "Barcoder.LabelS16.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Section accessors rely on the section order stored in the .rpt file. The names
			' assume 0 report header, 1 page header, 2 detail, 3 report footer and 4 page footer,
			' so reordering sections in the designer changes what each property returns.
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property

	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_Mr() As CrystalDecisions.Shared.IParameterField
		Get
			' Looks up the parameter by position, not by name. Adding a parameter ahead of it in
			' the report changes what Parameter_Mr returns.
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property
	
End Class

<System.Drawing.ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedLabelS16
    Inherits Component
	Implements ICachedReport
	
	''' <summary>
	''' The cache settings are constant. Instances may be cached, database logon info is not shared
	''' between them, and entries expire after CachedReportConstants.DEFAULT_TIMEOUT.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
		Get
			Return true
		End Get
		Set
			'Do nothing
		End Set
	End Property
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set
			'Do nothing
		End Set
	End Property
	Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
	
		' Each call builds a fresh LabelS16 and hands it this component's Site, so the report
		' shares the component's container context.
		Dim rpt AS LabelS16 = New LabelS16
		rpt.Site = Me.Site
		CreateReport = rpt
	
	End Function
	
	Public Overridable Function GetCustomizedCacheKey(request as RequestContext) as String Implements ICachedReport.GetCustomizedCacheKey
	
		' Returning Nothing supplies no request-specific cache key.
		Return Nothing
    
	End Function
	
End Class
