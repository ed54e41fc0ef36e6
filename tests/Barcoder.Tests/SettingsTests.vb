Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Config, My.Settings and the globals that they set.
''' </summary>
Public Class SettingsTests
    Inherits FormTests

    <Fact>
    Public Sub SaveStoresTheSettingsAndSetsTheGlobals()
        Dim config = Shown(Forms.Config)
        ' Excel mode needs a workbook path as well as a port, so Save has both a connection-string
        ' source and a stored port to write.
        config.rbExcel.Checked = True
        config.txtPort.Text = "9001"
        config.txtExcelFile.Text = SampleBook
        config.cmbLayout.SelectedItem = "16 Labels"
        config.chkStickers.Checked = True
        config.cmbCmpName.SelectedItem = "Off"
        config.btnSave.PerformClick()
        Assert.False(config.Visible)
        ' Reload rereads the stored values, so the next assertion checks what Save persisted and
        ' not only what is held in memory.
        MySettings.Default.Reload()
        Assert.Equal({"Excel", "9001", "16 Labels", "Off"}, {MySettings.Default.DataSource, MySettings.Default.portno, MySettings.Default.labelsize, MySettings.Default.cmpname})
        ' The module-level globals must carry the same four values, which shows that one Save sets
        ' both the stored settings and the globals.
        Assert.Equal({"Excel", "9001", "16 Labels", "Off"}, {DataSource, portno, labelsize, cmpname})
        Assert.True(stickers)
        ' Only the Data Source segment up to its semicolon is checked, so the rest of the
        ' connection string can change without breaking this test.
        Assert.Contains("Data Source=" & SampleBook & ";", connetionstring)
    End Sub

    <Fact>
    Public Sub ClosingWithoutSaveChangesNothing()
        Dim config = Shown(Forms.Config)
        config.rbExcel.Checked = True
        config.txtPort.Text = "9001"
        config.btnClose.PerformClick()
        ' Tally and 9000 are the values in place before the form opened; closing must leave both
        ' the globals and the stored setting as they were.
        Assert.Equal({"Tally", "9000"}, {DataSource, portno})
        Assert.Equal("Tally", MySettings.Default.DataSource)
    End Sub

    ''' <summary>
    ''' Each row gives a layout, its expected column count, its family and the report class; every
    ''' layout keeps 8 rows.
    ''' </summary>
    <Theory>
    <InlineData("16 Labels", 2, "Type1", GetType(LabelS16))>
    <InlineData("24 Labels", 3, "Type1", GetType(LabelS24))>
    <InlineData("24 Labels Type2", 3, "Type2", GetType(S24T2))>
    Public Sub ALayoutSetsSizeRowsColumnsFamilyAndReport(ByVal layout As String, ByVal columns As Integer, ByVal family As String, ByVal report As Type)
        Dim config = Shown(Forms.Config)
        config.cmbLayout.SelectedItem = layout
        ' Choosing a layout must load its preview picture at once, before any Save.
        Assert.NotNull(config.picLayout.Image)
        config.btnSave.PerformClick()
        Assert.Equal({layout, family}, {labelsize, LabelFamily})
        Assert.Equal({8, columns}, {LabelRowsNo, LabelColsNo})
        ' The report object's runtime type is chosen from the layout, for example "24 Labels
        ' Type2" gives S24T2.
        Assert.IsType(report, rptDoc)
        Dim generator = Shown(Forms.LabelGenerator)
        Assert.Equal(layout, generator.lblLabelSizeVal.Text)
        ' 8D makes the array Decimal to match NumericUpDown.Maximum, with columns widened, so
        ' NumericUpDown4 bounds rows at 8 and NumericUpDown3 bounds columns at 2 or 3.
        Assert.Equal({8D, columns}, {generator.NumericUpDown4.Maximum, generator.NumericUpDown3.Maximum})
    End Sub
End Class
