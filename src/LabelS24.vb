' Wraps the embedded Crystal Reports layout LabelS24.rpt in a strongly typed report class. It is
' built the same way as LabelS16 but bound to its own resource. Callers reach the report's five
' sections and first parameter field through fixed-index properties on the loaded ReportDefinition
' and DataDefinition.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class LabelS24
    Inherits ReportClass
	
	Public Sub New()
		MyBase.New
	End Sub
	
	Public Overrides Property ResourceName() As String
		Get
			Return "LabelS24.rpt"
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
			' Must match the embedded resource name of LabelS24.rpt in this assembly, or the
			' report definition cannot be found when loading.
			Return "Barcoder.LabelS24.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Indexes 0 to 4 follow the section order stored in the .rpt file. The property names
			' assume report header, page header, detail, report footer and page footer in that
			' order.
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
			' Positional lookup of the first parameter. Changing the parameter order in
			' LabelS24.rpt changes what Parameter_Mr returns.
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property
	
End Class
