''' <summary>
''' Shows the sheet of labels that CrystalReportData hands to CrystalReportViewer1.
''' </summary>
Public Class PrintForm
End Class
