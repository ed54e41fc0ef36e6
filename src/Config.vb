''' <summary>
''' Settings: data source, Tally port and field names (tab 0), Excel workbook (tab 1) and the label
''' options. Save stores My.Settings and sets the globals from them; closing without Save changes
''' nothing.
''' </summary>
Public Class Config

    Private Sub Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Settings
            rbTally.Checked = (.DataSource = "Tally") : rbExcel.Checked = (.DataSource = "Excel")
            txtPort.Text = .portno : txtExcelFile.Text = .ExcelFile
            txtBarcode.Text = .barcode : txtItemName.Text = .itemname : txtRate.Text = .rate : txtUnits.Text = .units
            txtCustom1.Text = .Custom1 : txtCustom2.Text = .Custom2 : txtCustom3.Text = .Custom3
            txtCustom4.Text = .Custom4 : txtCustom5.Text = .Custom5 : txtCustom6.Text = .Custom6
            cmbLayout.SelectedItem = .labelsize : chkStickers.Checked = .stickers : numManual.Value = .manualval
            chkItemDesc.Checked = .itemdesc : cmbCmpName.SelectedItem = .cmpname : txtMrpTitle.Text = .MrpTitle
        End With
    End Sub

    ''' <summary>
    ''' The picture of the chosen layout, in the order of the layout list.
    ''' </summary>
    Private Sub cmbLayout_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLayout.SelectedIndexChanged
        picLayout.Image = Choose(cmbLayout.SelectedIndex + 1, My.Resources.T1ST16, My.Resources.T1ST24, My.Resources.ST24)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With My.Settings
            .DataSource = IIf(rbExcel.Checked, "Excel", "Tally")
            .portno = txtPort.Text : .ExcelFile = txtExcelFile.Text
            .barcode = txtBarcode.Text : .itemname = txtItemName.Text : .rate = txtRate.Text : .units = txtUnits.Text
            .Custom1 = txtCustom1.Text : .Custom2 = txtCustom2.Text : .Custom3 = txtCustom3.Text
            .Custom4 = txtCustom4.Text : .Custom5 = txtCustom5.Text : .Custom6 = txtCustom6.Text
            .labelsize = cmbLayout.Text : .stickers = chkStickers.Checked : .manualval = numManual.Value
            .itemdesc = chkItemDesc.Checked : .cmpname = cmbCmpName.Text : .MrpTitle = txtMrpTitle.Text
            .Save()
        End With
        LoadSettings()
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
