''' <summary>
''' Tally mode: Validation, the label generator's loads and Add Items Manually, through the Tally
''' stand-in's sample company.
''' </summary>
Public Class TallyTests
    Inherits FormTests

    <Fact>
    Public Sub ValidationReadsTheCompanyAndProceedsInDemo()
        Dim main = Shown(Forms.Main)
        main.btnStart.PerformClick()
        Dim validation = Shown(Forms.Validation)
        ' With the default port the company file is read, so the licence line, the company name
        ' and the unlicensed notice all appear together.
        Assert.Contains("Licence: 712345678", validation.RichTextBox1.Text)
        Assert.Contains("Company Selected: Sample Traders Pvt Ltd", validation.RichTextBox1.Text)
        Assert.Contains("Barcoder Not Licenced", validation.RichTextBox1.Text)
        Assert.Equal("Proceed in Demo", validation.btnProceed.Text)
        ' When the company is reachable, the Excel fallback is hidden and Proceed switches to its
        ' demo wording.
        Assert.False(validation.btnTryExcel.Visible)
        validation.btnProceed.PerformClick()
        Application.DoEvents()
        Assert.True(Forms.LabelGenerator.Visible)
        Assert.False(main.Visible)
        ' In demo mode the header is the company name followed by " - DEMO MODE".
        Assert.Equal("Sample Traders Pvt Ltd - DEMO MODE", Forms.LabelGenerator.lblCmpName.Text)
    End Sub

    <Fact>
    Public Sub ANotRunningTallyOffersExcelMode()
        ' Only a folder named for port 9000 is prepared, so port 9001 has no data to answer from
        ' and Validation reports that Tally is not running.
        portno = "9001"
        Dim validation = Shown(Forms.Validation)
        Assert.Contains("Tally Not Running", validation.RichTextBox1.Text)
        Assert.False(validation.btnProceed.Enabled)
        Assert.True(validation.btnTryExcel.Visible)
        validation.btnTryExcel.PerformClick()
        ' Try Excel opens Config on its second tab, index 1, where the data source is chosen.
        Assert.Equal(1, Forms.Config.TabControl1.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Company.tsv has a header row of name, mail name and serial number; an empty body means no
    ''' company is open, and a serial of 0 gives the educational licence line.
    ''' </summary>
    <Theory>
    <InlineData("", "Company Not Open")>
    <InlineData("Trial" & vbTab & "Trial Co" & vbTab & "0", "Licence: Educational Version")>
    Public Sub ValidationReportsTheCompanysState(ByVal company As String, ByVal expected As String)
        ' The folder is named for port 9000 so the default portno finds it; TALLY_DSN_DIR then
        ' points at its parent, which holds the per-port folders.
        Dim dsn = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "barcoder-tally", "TallyODBC_9000"))
        IO.File.WriteAllText(IO.Path.Combine(dsn.FullName, "Company.tsv"), "$Name" & vbTab & "@@CmpMailName" & vbTab & "$$SerialNumber" & vbLf & company)
        Environment.SetEnvironmentVariable("TALLY_DSN_DIR", dsn.Parent.FullName)
        Assert.Contains(expected, Shown(Forms.Validation).RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub AllItemsLoadTickedWithTheirStickerCounts()
        ' manualval sets every row's sticker count while stickers is off, so each of the five rows
        ' shows 2.
        manualval = 2
        Dim grid = Shown(Forms.LabelGenerator).DataGridView1
        Assert.Equal({"Claw Hammer", "Screwdriver Set", "Combination Pliers", "Brass Hinge", "Wood Screw 25 mm"}, Column(grid, 3))
        Assert.All(Column(grid, 0), Sub(tick) Assert.Equal("True", tick))
        Assert.All(Column(grid, 1), Sub(count) Assert.Equal("2", count))
        ' Column 0 is the tick, 1 the sticker count, 3 the item name and 5 the unit; the last item
        ' has no unit and shows an empty cell.
        Assert.Equal({"Nos", "Set", "Nos", "Pcs", ""}, Column(grid, 5))
        Assert.Equal("Stickers", grid.Columns(1).HeaderText)
        Assert.True(grid.Columns(2).ReadOnly)
    End Sub

    <Fact>
    Public Sub StickersFromStockTakeTheClosingBalance()
        ' With stickers on, column 1 takes each item's closing balance instead of manualval, for
        ' example 12 for Brass Hinge.
        stickers = True
        Assert.Equal({"5", "3", "4", "12", "2"}, Column(Shown(Forms.LabelGenerator).DataGridView1, 1))
    End Sub

    <Fact>
    Public Sub GroupAndCategoryLoadTheirItemsAndAReloadKeepsOnePrintColumn()
        Dim generator = Shown(Forms.LabelGenerator)
        Assert.Equal({"Hand Tools", "Fasteners"}, generator.cmbGroup.Items.Cast(Of String))
        generator.radiobtnAddGroup.Checked = True
        generator.cmbGroup.SelectedItem = "Fasteners"
        Assert.Equal({"Brass Hinge", "Wood Screw 25 mm"}, Column(generator.DataGridView1, 3))
        ' Refresh must reload without adding the groups a second time and without dropping the
        ' Fasteners filter.
        generator.btnRefresh.PerformClick()
        Assert.Equal({"Hand Tools", "Fasteners"}, generator.cmbGroup.Items.Cast(Of String))
        Assert.Equal({"Brass Hinge", "Wood Screw 25 mm"}, Column(generator.DataGridView1, 3))
        generator.radiobtnAddCategory.Checked = True
        generator.cmbCategory.SelectedItem = "Brass"
        Assert.Equal({"Brass Hinge"}, Column(generator.DataGridView1, 3))
        ' After the group load, the Refresh and the category load, the grid must still hold only
        ' one column headed Print.
        Assert.Single(generator.DataGridView1.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.HeaderText = "Print"))
    End Sub

    <Fact>
    Public Sub ALoadThatFailsLeavesNoOpenConnectionForRefresh()
        ' A private copy is used so that renaming a file here does not disturb the shared data the
        ' other tests read.
        Dim dsn = CopyOfTally()
        ' With StockItem.tsv renamed the item load fails, and the grid must come up empty rather
        ' than throw.
        IO.File.Move(IO.Path.Combine(dsn, "StockItem.tsv"), IO.Path.Combine(dsn, "StockItem.old"))
        Dim generator = Shown(Forms.LabelGenerator)
        Assert.Equal(0, generator.DataGridView1.RowCount)
        IO.File.Move(IO.Path.Combine(dsn, "StockItem.old"), IO.Path.Combine(dsn, "StockItem.tsv"))
        ' Refresh succeeds once the file is back, which shows that the failed load left no open
        ' connection that would block the reload.
        generator.btnRefresh.PerformClick()
        Assert.Equal(5, generator.DataGridView1.RowCount)
    End Sub

    ''' <summary>
    ''' A copy of the stand-in's company in a temporary DSN folder, which Tally then answers from.
    ''' </summary>
    Private Shared Function CopyOfTally() As String
        ' A root separate from barcoder-tally keeps this copy apart from the folder the
        ' company-state theory writes; overwrite True lets a rerun replace older files.
        Dim dsn = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "barcoder-tally-copy", "TallyODBC_9000"))
        For Each file In IO.Directory.GetFiles(IO.Path.Combine(Tally, "TallyODBC_9000"))
            IO.File.Copy(file, IO.Path.Combine(dsn.FullName, IO.Path.GetFileName(file)), True)
        Next
        Environment.SetEnvironmentVariable("TALLY_DSN_DIR", dsn.Parent.FullName)
        Return dsn.FullName
    End Function

    <Fact>
    Public Sub SelectAllTogglesEveryTickAndAClickFlipsOne()
        Dim generator = Shown(Forms.LabelGenerator)
        ' The first click clears every tick and relabels the button Select All, the second ticks
        ' all rows again, and the third clears them before the single-cell clicks.
        generator.btnToggle.PerformClick()
        Assert.All(Column(generator.DataGridView1, 0), Sub(tick) Assert.Equal("False", tick))
        Assert.Equal("Select All", generator.btnToggle.Text)
        generator.btnToggle.PerformClick()
        Assert.All(Column(generator.DataGridView1, 0), Sub(tick) Assert.Equal("True", tick))
        generator.btnToggle.PerformClick()
        ' A click on row 1's tick flips only that row, and a second click flips it back, leaving
        ' all rows unticked.
        Click(generator.DataGridView1, 0, 1)
        Assert.Equal({"False", "True", "False", "False", "False"}, Column(generator.DataGridView1, 0))
        Click(generator.DataGridView1, 0, 1)
        Assert.All(Column(generator.DataGridView1, 0), Sub(tick) Assert.Equal("False", tick))
    End Sub

    ''' <summary>
    ''' A user's left click on the cell, through the grid's own mouse handling.
    ''' </summary>
    Private Shared Sub Click(ByVal grid As DataGridView, ByVal col As Integer, ByVal row As Integer)
        ' cutOverflow False gives the whole cell rectangle in grid coordinates, and its centre is
        ' where the click lands.
        Dim cell = grid.GetCellDisplayRectangle(col, row, False)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        ' The protected handlers are invoked by reflection in the order of a real click, down, up,
        ' click and mouse click, so the grid's own hit testing and toggle logic run.
        For Each handler In {"OnMouseDown", "OnMouseUp", "OnClick", "OnMouseClick"}
            GetType(DataGridView).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {args})
        Next
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AddItemsManuallySearchesAndCopiesTheTickedItems()
        manualval = 2
        Dim generator = Shown(Forms.LabelGenerator)
        ' Manual mode opens the item picker and disables the generator until the picker is done.
        generator.radiobtnAddManual.PerformClick()
        Dim picker = Shown(Forms.SelectItems)
        Assert.Equal(5, picker.DataGridView1.RowCount)
        Assert.False(generator.Enabled)
        ' The search ignores case: "PLIERS" moves the current row to index 2, Combination Pliers.
        picker.TextBox1.Text = "PLIERS"
        Assert.Equal(2, picker.DataGridView1.CurrentRow.Index)
        picker.DataGridView1.Item(0, 2).Value = True
        picker.DataGridView1.Item(0, 4).Value = True
        ' Button1 copies only the ticked rows, in grid order, each ticked and given manualval
        ' stickers, so the grid holds two rows.
        picker.Button1.PerformClick()
        Assert.Equal({"Combination Pliers", "Wood Screw 25 mm"}, Column(generator.DataGridView1, 3))
        Assert.Equal({"2", "2"}, Column(generator.DataGridView1, 1))
        Assert.Equal({"Nos", ""}, Column(generator.DataGridView1, 5))
        Assert.Equal({"True", "True"}, Column(generator.DataGridView1, 0))
        Click(generator.DataGridView1, 0, 0)
        Assert.Equal({"False", "True"}, Column(generator.DataGridView1, 0))
        Click(generator.DataGridView1, 0, 0)
        Assert.Equal({"True", "True"}, Column(generator.DataGridView1, 0))
        Assert.True(generator.Enabled)
    End Sub

    <Fact>
    Public Sub SearchPassesOverAnItemWithNoName()
        Dim dsn = CopyOfTally()
        ' The appended row starts with a tab, so its name field is empty while group, category and
        ' barcode are set; the search must step over it.
        IO.File.AppendAllText(IO.Path.Combine(dsn, "StockItem.tsv"), vbTab & "Hand Tools" & vbTab & "Steel" & vbTab & "8901001000099" & vbLf)
        Shown(Forms.LabelGenerator).radiobtnAddManual.PerformClick()
        Dim picker = Shown(Forms.SelectItems)
        picker.TextBox1.Text = "chisel"
        ' "chisel" matches no name, so nothing is selected; "wood" still lands on Wood Screw 25 mm
        ' at index 4, before the nameless row.
        Assert.Empty(picker.DataGridView1.SelectedRows)
        picker.TextBox1.Text = "wood"
        Assert.Equal(4, picker.DataGridView1.CurrentRow.Index)
    End Sub
End Class
