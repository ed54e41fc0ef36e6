<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LabelGenerator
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LabelGenerator))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.lblCmpName = New System.Windows.Forms.Label()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.radiobtnAddGroup = New System.Windows.Forms.RadioButton()
        Me.radiobtnAddManual = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.radiobtnAllItems = New System.Windows.Forms.RadioButton()
        Me.radiobtnAddCategory = New System.Windows.Forms.RadioButton()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblLabelSizeVal = New System.Windows.Forms.Label()
        Me.lblLabelSizeText = New System.Windows.Forms.Label()
        Me.btnToggle = New System.Windows.Forms.Button()
        Me.lblStartingPos = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.lblCol = New System.Windows.Forms.Label()
        Me.lblRow = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.btnRefresh = New System.Windows.Forms.Button()
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        CType(Me.NumericUpDown3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.NumericUpDown4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataGridView2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = false
        Me.DataGridView1.AllowUserToDeleteRows = false
        Me.DataGridView1.AllowUserToResizeRows = false
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView1.CausesValidation = false
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(258, 40)
        Me.DataGridView1.MultiSelect = false
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = false
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ShowCellErrors = false
        Me.DataGridView1.ShowRowErrors = false
        Me.DataGridView1.Size = New System.Drawing.Size(676, 473)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = false
        '
        'lblCmpName
        '
        Me.lblCmpName.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblCmpName.Location = New System.Drawing.Point(341, 13)
        Me.lblCmpName.Name = "lblCmpName"
        Me.lblCmpName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCmpName.Size = New System.Drawing.Size(489, 21)
        Me.lblCmpName.TabIndex = 0
        Me.lblCmpName.Text = "Company Name"
        Me.lblCmpName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbGroup.FormattingEnabled = true
        Me.cmbGroup.Location = New System.Drawing.Point(87, 84)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(127, 24)
        Me.cmbGroup.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"),System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(17, 470)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(223, 43)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "     Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.UseVisualStyleBackColor = true
        '
        'radiobtnAddGroup
        '
        Me.radiobtnAddGroup.AutoSize = true
        Me.radiobtnAddGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.radiobtnAddGroup.Location = New System.Drawing.Point(9, 84)
        Me.radiobtnAddGroup.Name = "radiobtnAddGroup"
        Me.radiobtnAddGroup.Size = New System.Drawing.Size(59, 19)
        Me.radiobtnAddGroup.TabIndex = 1
        Me.radiobtnAddGroup.Text = "Group"
        Me.radiobtnAddGroup.UseVisualStyleBackColor = true
        '
        'radiobtnAddManual
        '
        Me.radiobtnAddManual.AutoSize = true
        Me.radiobtnAddManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.radiobtnAddManual.Location = New System.Drawing.Point(9, 54)
        Me.radiobtnAddManual.Name = "radiobtnAddManual"
        Me.radiobtnAddManual.Size = New System.Drawing.Size(132, 19)
        Me.radiobtnAddManual.TabIndex = 3
        Me.radiobtnAddManual.Text = "Add Items Manually"
        Me.radiobtnAddManual.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.Controls.Add(Me.radiobtnAllItems)
        Me.GroupBox2.Controls.Add(Me.radiobtnAddCategory)
        Me.GroupBox2.Controls.Add(Me.cmbCategory)
        Me.GroupBox2.Controls.Add(Me.radiobtnAddManual)
        Me.GroupBox2.Controls.Add(Me.radiobtnAddGroup)
        Me.GroupBox2.Controls.Add(Me.cmbGroup)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(17, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(223, 153)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Filters"
        '
        'radiobtnAllItems
        '
        Me.radiobtnAllItems.AutoSize = true
        Me.radiobtnAllItems.Checked = true
        Me.radiobtnAllItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.radiobtnAllItems.Location = New System.Drawing.Point(9, 24)
        Me.radiobtnAllItems.Name = "radiobtnAllItems"
        Me.radiobtnAllItems.Size = New System.Drawing.Size(71, 19)
        Me.radiobtnAllItems.TabIndex = 8
        Me.radiobtnAllItems.TabStop = true
        Me.radiobtnAllItems.Text = "All Items"
        Me.radiobtnAllItems.UseVisualStyleBackColor = true
        '
        'radiobtnAddCategory
        '
        Me.radiobtnAddCategory.AutoSize = true
        Me.radiobtnAddCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.radiobtnAddCategory.Location = New System.Drawing.Point(9, 114)
        Me.radiobtnAddCategory.Name = "radiobtnAddCategory"
        Me.radiobtnAddCategory.Size = New System.Drawing.Size(73, 19)
        Me.radiobtnAddCategory.TabIndex = 6
        Me.radiobtnAddCategory.Text = "Category"
        Me.radiobtnAddCategory.UseVisualStyleBackColor = true
        '
        'cmbCategory
        '
        Me.cmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbCategory.FormattingEnabled = true
        Me.cmbCategory.Location = New System.Drawing.Point(87, 114)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(127, 24)
        Me.cmbCategory.TabIndex = 7
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"),System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(17, 421)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(223, 43)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "     Print Labels"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.UseVisualStyleBackColor = true
        '
        'lblLabelSizeVal
        '
        Me.lblLabelSizeVal.AutoSize = true
        Me.lblLabelSizeVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblLabelSizeVal.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblLabelSizeVal.Location = New System.Drawing.Point(96, 309)
        Me.lblLabelSizeVal.Name = "lblLabelSizeVal"
        Me.lblLabelSizeVal.Size = New System.Drawing.Size(75, 18)
        Me.lblLabelSizeVal.TabIndex = 0
        Me.lblLabelSizeVal.Text = "Label XYZ"
        '
        'lblLabelSizeText
        '
        Me.lblLabelSizeText.AutoSize = true
        Me.lblLabelSizeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblLabelSizeText.Location = New System.Drawing.Point(19, 309)
        Me.lblLabelSizeText.Name = "lblLabelSizeText"
        Me.lblLabelSizeText.Size = New System.Drawing.Size(80, 18)
        Me.lblLabelSizeText.TabIndex = 18
        Me.lblLabelSizeText.Text = "Label Size:"
        '
        'btnToggle
        '
        Me.btnToggle.Location = New System.Drawing.Point(258, 12)
        Me.btnToggle.Name = "btnToggle"
        Me.btnToggle.Size = New System.Drawing.Size(77, 25)
        Me.btnToggle.TabIndex = 0
        Me.btnToggle.TabStop = false
        Me.btnToggle.Text = "Un-Select All"
        Me.btnToggle.UseVisualStyleBackColor = true
        '
        'lblStartingPos
        '
        Me.lblStartingPos.AutoSize = true
        Me.lblStartingPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblStartingPos.Location = New System.Drawing.Point(19, 369)
        Me.lblStartingPos.Name = "lblStartingPos"
        Me.lblStartingPos.Size = New System.Drawing.Size(52, 30)
        Me.lblStartingPos.TabIndex = 0
        Me.lblStartingPos.Text = "Starting "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Position"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox3.Controls.Add(Me.lblCol)
        Me.GroupBox3.Controls.Add(Me.lblRow)
        Me.GroupBox3.Location = New System.Drawing.Point(81, 349)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 53)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = false
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(80, 27)
        Me.NumericUpDown3.Minimum = CType(1,Decimal)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(33, 20)
        Me.NumericUpDown3.TabIndex = 0
        Me.NumericUpDown3.TabStop = false
        Me.NumericUpDown3.Value = CType(1,Decimal)
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(32, 27)
        Me.NumericUpDown4.Minimum = CType(1,Decimal)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(33, 20)
        Me.NumericUpDown4.TabIndex = 0
        Me.NumericUpDown4.TabStop = false
        Me.NumericUpDown4.Value = CType(1,Decimal)
        '
        'lblCol
        '
        Me.lblCol.AutoSize = true
        Me.lblCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCol.Location = New System.Drawing.Point(77, 11)
        Me.lblCol.Name = "lblCol"
        Me.lblCol.Size = New System.Drawing.Size(42, 13)
        Me.lblCol.TabIndex = 0
        Me.lblCol.Text = "Column"
        '
        'lblRow
        '
        Me.lblRow.AutoSize = true
        Me.lblRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblRow.Location = New System.Drawing.Point(29, 11)
        Me.lblRow.Name = "lblRow"
        Me.lblRow.Size = New System.Drawing.Size(29, 13)
        Me.lblRow.TabIndex = 0
        Me.lblRow.Text = "Row"
        '
        'btnHelp
        '
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnHelp.Location = New System.Drawing.Point(896, 12)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(38, 25)
        Me.btnHelp.TabIndex = 19
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = true
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = false
        Me.DataGridView2.AllowUserToDeleteRows = false
        Me.DataGridView2.AllowUserToResizeRows = false
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView2.CausesValidation = false
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView2.Location = New System.Drawing.Point(889, 112)
        Me.DataGridView2.MultiSelect = false
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView2.RowHeadersVisible = false
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView2.ShowCellErrors = false
        Me.DataGridView2.ShowRowErrors = false
        Me.DataGridView2.Size = New System.Drawing.Size(45, 31)
        Me.DataGridView2.TabIndex = 20
        Me.DataGridView2.TabStop = false
        Me.DataGridView2.Visible = false
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(836, 12)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(54, 25)
        Me.btnRefresh.TabIndex = 21
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = true
        '
        'LabelGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(955, 534)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnToggle)
        Me.Controls.Add(Me.lblLabelSizeText)
        Me.Controls.Add(Me.lblLabelSizeVal)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblStartingPos)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblCmpName)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.Name = "LabelGenerator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcoder"
        CType(Me.DataGridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        CType(Me.NumericUpDown3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.NumericUpDown4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DataGridView2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents lblCmpName As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents radiobtnAddGroup As System.Windows.Forms.RadioButton
    Friend WithEvents radiobtnAddManual As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblLabelSizeVal As System.Windows.Forms.Label
    Friend WithEvents lblLabelSizeText As System.Windows.Forms.Label
    Friend WithEvents btnToggle As System.Windows.Forms.Button
    Friend WithEvents lblStartingPos As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCol As System.Windows.Forms.Label
    Friend WithEvents lblRow As System.Windows.Forms.Label
    Friend WithEvents radiobtnAllItems As System.Windows.Forms.RadioButton
    Friend WithEvents radiobtnAddCategory As System.Windows.Forms.RadioButton
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
