''' <summary>
''' Excel mode: the sample workbook's Sheet1 through the OLE DB stand-in.
''' </summary>
Public Class ExcelTests
    Inherits FormTests

    ''' <summary>
    ''' LoadSettings is required because the globals, including the connection string built from
    ''' ExcelFile, take their values from My.Settings only there.
    ''' </summary>
    Private Sub UseWorkbook(ByVal path As String)
        MySettings.Default.DataSource = "Excel"
        MySettings.Default.ExcelFile = path
        MySettings.Default.stickers = True
        LoadSettings()
    End Sub

    <Fact>
    Public Sub TheSheetsItemsLoadWithoutItsFirstTwoRows()
        UseWorkbook(SampleBook)
        Dim generator = Shown(Forms.LabelGenerator)
        Assert.Equal("Sample Traders - DEMO MODE", generator.lblCmpName.Text)
        ' Column 3 holds item names because SetColSettings gives column i the header headers(i -
        ' 1), so 3 maps to "Item Name" and 1 to "Stickers"; four names mean the sheet's first two
        ' rows were not loaded as items.
        Assert.Equal({"Cotton Shirt", "Denim Jeans", "Wool Socks", "Leather Belt"}, Column(generator.DataGridView1, 3))
        Assert.Equal({"3", "2", "4", "1"}, Column(generator.DataGridView1, 1))
        Assert.All(Column(generator.DataGridView1, 0), Sub(tick) Assert.Equal("True", tick))
        generator.btnRefresh.PerformClick()
        ' A refresh must leave four rows, not append a second copy.
        Assert.Equal(4, generator.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub AMissingWorkbookSaysSoAndLoadsNothing()
        UseWorkbook(IO.Path.Combine(IO.Path.GetTempPath(), "no such book.xlsx"))
        Dim generator As LabelGenerator = Nothing
        ' Exactly one message box is expected, and answering OK closes it.
        Assert.Equal({"Missing/InValid Excel Data"}, Answering(DialogResult.OK, Sub() generator = Shown(Forms.LabelGenerator)))
        Assert.Equal(0, generator.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub AddItemsManuallyListsTheSheetsItems()
        UseWorkbook(SampleBook)
        Shown(Forms.LabelGenerator).radiobtnAddManual.PerformClick()
        Dim picker = Shown(Forms.SelectItems)
        Assert.Equal({"Cotton Shirt", "Denim Jeans", "Wool Socks", "Leather Belt"}, Column(picker.DataGridView1, 3))
        ' Only column 0, the tick, is editable, so this selects row 1, Denim Jeans.
        picker.DataGridView1.Item(0, 1).Value = True
        picker.Button1.PerformClick()
        Assert.Equal({"Denim Jeans"}, Column(Forms.LabelGenerator.DataGridView1, 3))
    End Sub
End Class
