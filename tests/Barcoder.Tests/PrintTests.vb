Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Print Labels when licensed (the tests set LicCheck themselves): the label rows that
''' CrystalReportData hands the report, and the report classes.
''' </summary>
Public Class PrintTests
    Inherits FormTests

    ''' <summary>
    ''' Print sets LicCheck and TallyCmpName after LoadSettings, which does not touch them. A count
    ''' of Nothing leaves a row unticked; any other value ticks the row and becomes its sticker
    ''' count.
    ''' </summary>
    Private Function Print(ByVal layout As String, ByVal row As Integer, ByVal col As Integer, ByVal counts() As Object) As DataTable
        MySettings.Default.labelsize = layout
        LoadSettings()
        LicCheck = True
        TallyCmpName = "Sample Traders Pvt Ltd"
        Dim generator = Shown(Forms.LabelGenerator)
        ' The start position is given as row 2, column 2.
        generator.NumericUpDown4.Value = row
        generator.NumericUpDown3.Value = col
        For i = 0 To counts.Length - 1
            generator.DataGridView1.Item(0, i).Value = counts(i) IsNot Nothing
            generator.DataGridView1.Item(1, i).Value = counts(i)
        Next
        generator.btnPrint.PerformClick()
        Assert.True(Forms.PrintForm.Visible)
        ' The viewer must show the global rptDoc, so its Data holds the rows that were displayed.
        Assert.Same(rptDoc, Forms.PrintForm.CrystalReportViewer1.ReportSource)
        Return rptDoc.Data
    End Function

    Private Shared Function Cells(ByVal table As DataTable, ByVal name As String) As String()
        ' ToString turns a DBNull cell into "".
        Return table.Rows.Cast(Of DataRow).Select(Function(r) r(name).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub BlankPositionsComeFirstThenEachItemsCopies()
        ' 24 Labels has 3 columns, so starting at row 2, column 2 leaves (2-1)*3+(2-1) = 4 blanks.
        ' Three copies of row 0 and one of row 2 follow; row 3 is ticked with " " and gives no
        ' label.
        Dim labels = Print("24 Labels", 2, 2, {3, Nothing, 1, " ", Nothing})
        Assert.Equal({"", "", "", "", "8901001000011", "8901001000011", "8901001000011", "8901001000035"}, Cells(labels, "valBarcode"))
        Assert.Equal({"", "", "", "", "Claw Hammer", "Claw Hammer", "Claw Hammer", "Combination Pliers"}, Cells(labels, "valItem"))
        Assert.Equal("450", labels.Rows(4)("valMrp"))
        Assert.Equal("Sample Traders Pvt Ltd", labels.Rows(4)("valCmp"))
        Assert.Equal("MRP", rptDoc.Parameters("Mr"))
        Assert.IsType(Of LabelS24)(rptDoc)
    End Sub

    <Fact>
    Public Sub SerialFieldsNumberTheLabelsAcrossItems()
        Dim generator = Shown(Forms.LabelGenerator)
        ' Column 8 is Custom1 (headers(7)). Print reuses this same form instance, so the edit
        ' carries over.
        generator.DataGridView1.Item(8, 0).Value = "$$Serial"
        generator.DataGridView1.Item(8, 1).Value = "$$Serial"
        Dim labels = Print("16 Labels", 1, 2, {2, 1, Nothing, Nothing, Nothing})
        ' With 2 columns one blank comes first; the serial continues across items, giving 1 and 2
        ' for row 0 and then 3.
        Assert.Equal({"", "1", "2", "3"}, Cells(labels, "Custom1"))
        Assert.Equal({"", "Steel", "Steel", "Steel"}, Cells(labels, "Custom2"))
    End Sub

    <Fact>
    Public Sub ItemDescriptionAndMakerReplaceNameAndCompany()
        MySettings.Default.itemdesc = True
        MySettings.Default.cmpname = "False"
        Dim labels = Print("24 Labels", 1, 1, {1, Nothing, Nothing, Nothing, Nothing})
        Assert.Equal({"Claw hammer, 500 g", "Acme Tools"}, {labels.Rows(0)("valItem"), labels.Rows(0)("valCmp")})
    End Sub

    <Fact>
    Public Sub TypeTwoPrintsTheCustomFieldsAndLeavesTheFieldNames()
        ' Row 1, column 1 gives no blanks, so the three labels are one of row 0 and two of row 1.
        Dim labels = Print("24 Labels Type2", 1, 1, {1, 2, Nothing, Nothing, Nothing})
        Assert.Equal({"Hand Tools", "Hand Tools", "Hand Tools"}, Cells(labels, "Custom1"))
        Assert.Equal({"Hammer", "", ""}, Cells(labels, "Custom6"))
        Assert.Equal({"", "", ""}, Cells(labels, "valBarcode"))
        ' The S24T2 layout gets no Mr parameter.
        Assert.Empty(rptDoc.Parameters)
        ' The Custom globals keep their field names; the labels get the values.
        Assert.Equal({"$Parent", "$Category", "$Narration", "$StandardCost", "$ReorderBase", "$Alias"}, {Custom1, Custom2, Custom3, Custom4, Custom5, Custom6})
    End Sub

    <Fact>
    Public Sub CachedReportsMakeANewReportEachTime()
        Dim cached As New CachedS24T2
        Dim first = cached.CreateReport()
        Assert.IsType(Of S24T2)(first)
        ' Each CreateReport call must return a new report.
        Assert.NotSame(first, cached.CreateReport())
        Assert.IsType(Of LabelS16)(New CachedLabelS16().CreateReport())
        Assert.Equal("Barcoder.S24T2.rpt", CType(first, ReportClass).FullResourceName)
    End Sub
End Class
