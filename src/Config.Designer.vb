<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.lblBarcode = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.lblItemName = New System.Windows.Forms.Label()
        Me.txtItemName = New System.Windows.Forms.TextBox()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.txtUnits = New System.Windows.Forms.TextBox()
        Me.lblCustom1 = New System.Windows.Forms.Label()
        Me.txtCustom1 = New System.Windows.Forms.TextBox()
        Me.lblCustom2 = New System.Windows.Forms.Label()
        Me.txtCustom2 = New System.Windows.Forms.TextBox()
        Me.lblCustom3 = New System.Windows.Forms.Label()
        Me.txtCustom3 = New System.Windows.Forms.TextBox()
        Me.lblCustom4 = New System.Windows.Forms.Label()
        Me.txtCustom4 = New System.Windows.Forms.TextBox()
        Me.lblCustom5 = New System.Windows.Forms.Label()
        Me.txtCustom5 = New System.Windows.Forms.TextBox()
        Me.lblCustom6 = New System.Windows.Forms.Label()
        Me.txtCustom6 = New System.Windows.Forms.TextBox()
        Me.lblExcelFile = New System.Windows.Forms.Label()
        Me.txtExcelFile = New System.Windows.Forms.TextBox()
        Me.grpSource = New System.Windows.Forms.GroupBox()
        Me.rbTally = New System.Windows.Forms.RadioButton()
        Me.rbExcel = New System.Windows.Forms.RadioButton()
        Me.grpLabels = New System.Windows.Forms.GroupBox()
        Me.lblLayout = New System.Windows.Forms.Label()
        Me.cmbLayout = New System.Windows.Forms.ComboBox()
        Me.picLayout = New System.Windows.Forms.PictureBox()
        Me.chkStickers = New System.Windows.Forms.CheckBox()
        Me.lblManual = New System.Windows.Forms.Label()
        Me.numManual = New System.Windows.Forms.NumericUpDown()
        Me.chkItemDesc = New System.Windows.Forms.CheckBox()
        Me.lblCmpName = New System.Windows.Forms.Label()
        Me.cmbCmpName = New System.Windows.Forms.ComboBox()
        Me.lblMrpTitle = New System.Windows.Forms.Label()
        Me.txtMrpTitle = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpSource.SuspendLayout()
        Me.grpLabels.SuspendLayout()
        CType(Me.picLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numManual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(460, 200)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtCustom6)
        Me.TabPage1.Controls.Add(Me.lblCustom6)
        Me.TabPage1.Controls.Add(Me.txtCustom5)
        Me.TabPage1.Controls.Add(Me.lblCustom5)
        Me.TabPage1.Controls.Add(Me.txtCustom4)
        Me.TabPage1.Controls.Add(Me.lblCustom4)
        Me.TabPage1.Controls.Add(Me.txtCustom3)
        Me.TabPage1.Controls.Add(Me.lblCustom3)
        Me.TabPage1.Controls.Add(Me.txtCustom2)
        Me.TabPage1.Controls.Add(Me.lblCustom2)
        Me.TabPage1.Controls.Add(Me.txtCustom1)
        Me.TabPage1.Controls.Add(Me.lblCustom1)
        Me.TabPage1.Controls.Add(Me.txtUnits)
        Me.TabPage1.Controls.Add(Me.lblUnits)
        Me.TabPage1.Controls.Add(Me.txtRate)
        Me.TabPage1.Controls.Add(Me.lblRate)
        Me.TabPage1.Controls.Add(Me.txtItemName)
        Me.TabPage1.Controls.Add(Me.lblItemName)
        Me.TabPage1.Controls.Add(Me.txtBarcode)
        Me.TabPage1.Controls.Add(Me.lblBarcode)
        Me.TabPage1.Controls.Add(Me.txtPort)
        Me.TabPage1.Controls.Add(Me.lblPort)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(452, 174)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Tally"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtExcelFile)
        Me.TabPage2.Controls.Add(Me.lblExcelFile)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(452, 174)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Excel"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(8, 13)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.TabIndex = 0
        Me.lblPort.Text = "Port"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(88, 10)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(130, 20)
        Me.txtPort.TabIndex = 1
        '
        'lblBarcode
        '
        Me.lblBarcode.AutoSize = True
        Me.lblBarcode.Location = New System.Drawing.Point(8, 39)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.TabIndex = 2
        Me.lblBarcode.Text = "Barcode"
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(88, 36)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(130, 20)
        Me.txtBarcode.TabIndex = 3
        '
        'lblItemName
        '
        Me.lblItemName.AutoSize = True
        Me.lblItemName.Location = New System.Drawing.Point(8, 65)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.TabIndex = 4
        Me.lblItemName.Text = "Item Name"
        '
        'txtItemName
        '
        Me.txtItemName.Location = New System.Drawing.Point(88, 62)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(130, 20)
        Me.txtItemName.TabIndex = 5
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.Location = New System.Drawing.Point(8, 91)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.TabIndex = 6
        Me.lblRate.Text = "Rate"
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(88, 88)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(130, 20)
        Me.txtRate.TabIndex = 7
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Location = New System.Drawing.Point(8, 117)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.TabIndex = 8
        Me.lblUnits.Text = "Units"
        '
        'txtUnits
        '
        Me.txtUnits.Location = New System.Drawing.Point(88, 114)
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Size = New System.Drawing.Size(130, 20)
        Me.txtUnits.TabIndex = 9
        '
        'lblCustom1
        '
        Me.lblCustom1.AutoSize = True
        Me.lblCustom1.Location = New System.Drawing.Point(230, 13)
        Me.lblCustom1.Name = "lblCustom1"
        Me.lblCustom1.TabIndex = 10
        Me.lblCustom1.Text = "Custom1"
        '
        'txtCustom1
        '
        Me.txtCustom1.Location = New System.Drawing.Point(310, 10)
        Me.txtCustom1.Name = "txtCustom1"
        Me.txtCustom1.Size = New System.Drawing.Size(130, 20)
        Me.txtCustom1.TabIndex = 11
        '
        'lblCustom2
        '
        Me.lblCustom2.AutoSize = True
        Me.lblCustom2.Location = New System.Drawing.Point(230, 39)
        Me.lblCustom2.Name = "lblCustom2"
        Me.lblCustom2.TabIndex = 12
        Me.lblCustom2.Text = "Custom2"
        '
        'txtCustom2
        '
        Me.txtCustom2.Location = New System.Drawing.Point(310, 36)
        Me.txtCustom2.Name = "txtCustom2"
        Me.txtCustom2.Size = New System.Drawing.Size(130, 20)
        Me.txtCustom2.TabIndex = 13
        '
        'lblCustom3
        '
        Me.lblCustom3.AutoSize = True
        Me.lblCustom3.Location = New System.Drawing.Point(230, 65)
        Me.lblCustom3.Name = "lblCustom3"
        Me.lblCustom3.TabIndex = 14
        Me.lblCustom3.Text = "Custom3"
        '
        'txtCustom3
        '
        Me.txtCustom3.Location = New System.Drawing.Point(310, 62)
        Me.txtCustom3.Name = "txtCustom3"
        Me.txtCustom3.Size = New System.Drawing.Size(130, 20)
        Me.txtCustom3.TabIndex = 15
        '
        'lblCustom4
        '
        Me.lblCustom4.AutoSize = True
        Me.lblCustom4.Location = New System.Drawing.Point(230, 91)
        Me.lblCustom4.Name = "lblCustom4"
        Me.lblCustom4.TabIndex = 16
        Me.lblCustom4.Text = "Custom4"
        '
        'txtCustom4
        '
        Me.txtCustom4.Location = New System.Drawing.Point(310, 88)
        Me.txtCustom4.Name = "txtCustom4"
        Me.txtCustom4.Size = New System.Drawing.Size(130, 20)
        Me.txtCustom4.TabIndex = 17
        '
        'lblCustom5
        '
        Me.lblCustom5.AutoSize = True
        Me.lblCustom5.Location = New System.Drawing.Point(230, 117)
        Me.lblCustom5.Name = "lblCustom5"
        Me.lblCustom5.TabIndex = 18
        Me.lblCustom5.Text = "Custom5"
        '
        'txtCustom5
        '
        Me.txtCustom5.Location = New System.Drawing.Point(310, 114)
        Me.txtCustom5.Name = "txtCustom5"
        Me.txtCustom5.Size = New System.Drawing.Size(130, 20)
        Me.txtCustom5.TabIndex = 19
        '
        'lblCustom6
        '
        Me.lblCustom6.AutoSize = True
        Me.lblCustom6.Location = New System.Drawing.Point(230, 143)
        Me.lblCustom6.Name = "lblCustom6"
        Me.lblCustom6.TabIndex = 20
        Me.lblCustom6.Text = "Custom6"
        '
        'txtCustom6
        '
        Me.txtCustom6.Location = New System.Drawing.Point(310, 140)
        Me.txtCustom6.Name = "txtCustom6"
        Me.txtCustom6.Size = New System.Drawing.Size(130, 20)
        Me.txtCustom6.TabIndex = 21
        '
        'lblExcelFile
        '
        Me.lblExcelFile.AutoSize = True
        Me.lblExcelFile.Location = New System.Drawing.Point(8, 13)
        Me.lblExcelFile.Name = "lblExcelFile"
        Me.lblExcelFile.TabIndex = 0
        Me.lblExcelFile.Text = "Workbook"
        '
        'txtExcelFile
        '
        Me.txtExcelFile.Location = New System.Drawing.Point(88, 10)
        Me.txtExcelFile.Name = "txtExcelFile"
        Me.txtExcelFile.Size = New System.Drawing.Size(350, 20)
        Me.txtExcelFile.TabIndex = 1
        '
        'grpSource
        '
        Me.grpSource.Controls.Add(Me.rbExcel)
        Me.grpSource.Controls.Add(Me.rbTally)
        Me.grpSource.Location = New System.Drawing.Point(12, 218)
        Me.grpSource.Name = "grpSource"
        Me.grpSource.Size = New System.Drawing.Size(140, 75)
        Me.grpSource.TabIndex = 1
        Me.grpSource.Text = "Data Source"
        '
        'rbTally
        '
        Me.rbTally.AutoSize = True
        Me.rbTally.Location = New System.Drawing.Point(12, 20)
        Me.rbTally.Name = "rbTally"
        Me.rbTally.TabIndex = 0
        Me.rbTally.Text = "Tally"
        '
        'rbExcel
        '
        Me.rbExcel.AutoSize = True
        Me.rbExcel.Location = New System.Drawing.Point(12, 45)
        Me.rbExcel.Name = "rbExcel"
        Me.rbExcel.TabIndex = 1
        Me.rbExcel.Text = "Excel"
        '
        'grpLabels
        '
        Me.grpLabels.Controls.Add(Me.txtMrpTitle)
        Me.grpLabels.Controls.Add(Me.lblMrpTitle)
        Me.grpLabels.Controls.Add(Me.cmbCmpName)
        Me.grpLabels.Controls.Add(Me.lblCmpName)
        Me.grpLabels.Controls.Add(Me.chkItemDesc)
        Me.grpLabels.Controls.Add(Me.numManual)
        Me.grpLabels.Controls.Add(Me.lblManual)
        Me.grpLabels.Controls.Add(Me.chkStickers)
        Me.grpLabels.Controls.Add(Me.picLayout)
        Me.grpLabels.Controls.Add(Me.cmbLayout)
        Me.grpLabels.Controls.Add(Me.lblLayout)
        Me.grpLabels.Location = New System.Drawing.Point(162, 218)
        Me.grpLabels.Name = "grpLabels"
        Me.grpLabels.Size = New System.Drawing.Size(310, 205)
        Me.grpLabels.TabIndex = 2
        Me.grpLabels.Text = "Labels"
        '
        'lblLayout
        '
        Me.lblLayout.AutoSize = True
        Me.lblLayout.Location = New System.Drawing.Point(10, 23)
        Me.lblLayout.Name = "lblLayout"
        Me.lblLayout.TabIndex = 0
        Me.lblLayout.Text = "Layout"
        '
        'cmbLayout
        '
        Me.cmbLayout.Items.AddRange(New Object() {"16 Labels", "24 Labels", "24 Labels Type2"})
        Me.cmbLayout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayout.Location = New System.Drawing.Point(110, 20)
        Me.cmbLayout.Name = "cmbLayout"
        Me.cmbLayout.Size = New System.Drawing.Size(120, 21)
        Me.cmbLayout.TabIndex = 1
        '
        'picLayout
        '
        Me.picLayout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLayout.Location = New System.Drawing.Point(240, 20)
        Me.picLayout.Name = "picLayout"
        Me.picLayout.Size = New System.Drawing.Size(60, 80)
        Me.picLayout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLayout.TabIndex = 2
        '
        'chkStickers
        '
        Me.chkStickers.AutoSize = True
        Me.chkStickers.Location = New System.Drawing.Point(10, 50)
        Me.chkStickers.Name = "chkStickers"
        Me.chkStickers.TabIndex = 3
        Me.chkStickers.Text = "Stickers from stock"
        '
        'lblManual
        '
        Me.lblManual.AutoSize = True
        Me.lblManual.Location = New System.Drawing.Point(10, 78)
        Me.lblManual.Name = "lblManual"
        Me.lblManual.TabIndex = 4
        Me.lblManual.Text = "Stickers an item"
        '
        'numManual
        '
        Me.numManual.Location = New System.Drawing.Point(110, 76)
        Me.numManual.Maximum = CType(1000, Decimal)
        Me.numManual.Minimum = CType(1, Decimal)
        Me.numManual.Name = "numManual"
        Me.numManual.Size = New System.Drawing.Size(60, 20)
        Me.numManual.TabIndex = 5
        '
        'chkItemDesc
        '
        Me.chkItemDesc.AutoSize = True
        Me.chkItemDesc.Location = New System.Drawing.Point(10, 108)
        Me.chkItemDesc.Name = "chkItemDesc"
        Me.chkItemDesc.TabIndex = 6
        Me.chkItemDesc.Text = "Print description for item name"
        '
        'lblCmpName
        '
        Me.lblCmpName.AutoSize = True
        Me.lblCmpName.Location = New System.Drawing.Point(10, 140)
        Me.lblCmpName.Name = "lblCmpName"
        Me.lblCmpName.TabIndex = 7
        Me.lblCmpName.Text = "Company name"
        '
        'cmbCmpName
        '
        Me.cmbCmpName.Items.AddRange(New Object() {"True", "False", "Off"})
        Me.cmbCmpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCmpName.Location = New System.Drawing.Point(110, 137)
        Me.cmbCmpName.Name = "cmbCmpName"
        Me.cmbCmpName.Size = New System.Drawing.Size(120, 21)
        Me.cmbCmpName.TabIndex = 8
        '
        'lblMrpTitle
        '
        Me.lblMrpTitle.AutoSize = True
        Me.lblMrpTitle.Location = New System.Drawing.Point(10, 172)
        Me.lblMrpTitle.Name = "lblMrpTitle"
        Me.lblMrpTitle.TabIndex = 9
        Me.lblMrpTitle.Text = "MRP title"
        '
        'txtMrpTitle
        '
        Me.txtMrpTitle.Location = New System.Drawing.Point(110, 169)
        Me.txtMrpTitle.Name = "txtMrpTitle"
        Me.txtMrpTitle.Size = New System.Drawing.Size(120, 20)
        Me.txtMrpTitle.TabIndex = 10
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 350)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(140, 35)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(12, 390)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(140, 33)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(484, 435)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grpLabels)
        Me.Controls.Add(Me.grpSource)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.grpSource.ResumeLayout(False)
        Me.grpSource.PerformLayout()
        Me.grpLabels.ResumeLayout(False)
        Me.grpLabels.PerformLayout()
        CType(Me.picLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numManual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents lblItemName As System.Windows.Forms.Label
    Friend WithEvents txtItemName As System.Windows.Forms.TextBox
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents txtUnits As System.Windows.Forms.TextBox
    Friend WithEvents lblCustom1 As System.Windows.Forms.Label
    Friend WithEvents txtCustom1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustom2 As System.Windows.Forms.Label
    Friend WithEvents txtCustom2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustom3 As System.Windows.Forms.Label
    Friend WithEvents txtCustom3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustom4 As System.Windows.Forms.Label
    Friend WithEvents txtCustom4 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustom5 As System.Windows.Forms.Label
    Friend WithEvents txtCustom5 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustom6 As System.Windows.Forms.Label
    Friend WithEvents txtCustom6 As System.Windows.Forms.TextBox
    Friend WithEvents lblExcelFile As System.Windows.Forms.Label
    Friend WithEvents txtExcelFile As System.Windows.Forms.TextBox
    Friend WithEvents grpSource As System.Windows.Forms.GroupBox
    Friend WithEvents rbTally As System.Windows.Forms.RadioButton
    Friend WithEvents rbExcel As System.Windows.Forms.RadioButton
    Friend WithEvents grpLabels As System.Windows.Forms.GroupBox
    Friend WithEvents lblLayout As System.Windows.Forms.Label
    Friend WithEvents cmbLayout As System.Windows.Forms.ComboBox
    Friend WithEvents picLayout As System.Windows.Forms.PictureBox
    Friend WithEvents chkStickers As System.Windows.Forms.CheckBox
    Friend WithEvents lblManual As System.Windows.Forms.Label
    Friend WithEvents numManual As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkItemDesc As System.Windows.Forms.CheckBox
    Friend WithEvents lblCmpName As System.Windows.Forms.Label
    Friend WithEvents cmbCmpName As System.Windows.Forms.ComboBox
    Friend WithEvents lblMrpTitle As System.Windows.Forms.Label
    Friend WithEvents txtMrpTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
