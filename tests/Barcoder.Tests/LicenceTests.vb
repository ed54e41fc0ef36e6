''' <summary>
''' The licence check: no sys.lic, or a wrong one, leaves the program in demo mode.
''' </summary>
Public Class LicenceTests
    Inherits FormTests

    ''' <summary>
    ''' This is the path checklic reads.
    ''' </summary>
    Private ReadOnly LicFile As String = IO.Path.Combine(Application.StartupPath, "sys.lic")

    <Fact>
    Public Sub ChecklicRefusesWithoutALicenceFileAndWithAWrongKey()
        ' With the file gone, checklic stops at its File.Exists test.
        IO.File.Delete(LicFile)
        Assert.False(checklic("712345678"))
        Try
            ' This key cannot match, since checklic compares the first line with 64 upper-case
            ' hexadecimal digits of a SHA-256.
            IO.File.WriteAllText(LicFile, "0123456789ABCDEF")
            Assert.False(checklic("712345678"))
            ' The global is set directly; the next test's constructor restores it through
            ' LoadSettings.
            DataSource = "Excel"
            Assert.Contains("Barcoder Not Licenced", Shown(Forms.Validation).RichTextBox1.Text)
            Assert.False(LicCheck)
        Finally
            ' The file is removed even on failure, so later tests start without a licence.
            IO.File.Delete(LicFile)
        End Try
    End Sub

    <Fact>
    Public Sub ExcelModeShowsTheProductCodeAndProceedsInDemo()
        DataSource = "Excel"
        Dim validation = Shown(Forms.Validation)
        ' The expected code is twice the drive serial less 23042010; a serial of 100000000 gives
        ' 176957990.
        Dim code = Convert.ToInt64(GetHDNo()) * 2 - 23042010
        Assert.Contains("Database Mode : EXCEL", validation.RichTextBox1.Text)
        ' The trailing vbCrLf checks that the whole number ends the line.
        Assert.Contains("Product Code : " & code & vbCrLf, validation.RichTextBox1.Text)
        Assert.Equal("Proceed in Demo", validation.btnProceed.Text)
        Assert.True(validation.btnProceed.Enabled)
        validation.btnTallyLic.PerformClick()
        Assert.Contains("Tally Barcoder Licence Not found.", validation.RichTextBox1.Text)
        Assert.False(LicCheck)
    End Sub

    <Fact>
    Public Sub PrintInDemoWritesThePrintRecordAndOpensRegister()
        Dim records = IO.Path.Combine(Application.StartupPath, "PrintRecord")
        ' The folder is cleared first, so Single() sees only this print's record.
        If IO.Directory.Exists(records) Then IO.Directory.Delete(records, True)
        Dim generator = Shown(Forms.LabelGenerator)
        generator.btnPrint.PerformClick()
        Assert.True(Forms.Register.Visible)
        Dim lines = IO.File.ReadAllLines(IO.Directory.GetFiles(records).Single())
        ' The record holds one header line and one line for each of the five grid rows, the layout
        ' Grid2Text writes.
        Assert.Equal(6, lines.Length)
        Assert.StartsWith("Print" & vbTab & "Stickers" & vbTab & "Barcode" & vbTab & "Item Name", lines(0))
        Assert.StartsWith("True" & vbTab & "1" & vbTab & "8901001000011" & vbTab & "Claw Hammer", lines(1))
        ' In demo mode no rows are handed to the report built by LoadSettings.
        Assert.Null(rptDoc.Data)
    End Sub
End Class
