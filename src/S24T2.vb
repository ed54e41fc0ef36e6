Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the embedded S24T2 report, the Type2 24-label layout, which takes no Mr
''' parameter. The resource names must match Barcoder.S24T2.rpt, and the setters ignore assigned
''' values.
''' </summary>
Public Class S24T2
    Inherits ReportClass
	
	Public Sub New()
		MyBase.New
	End Sub
	
	Public Overrides Property ResourceName() As String
		Get
			Return "S24T2.rpt"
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
			Return "Barcoder.S24T2.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
End Class
