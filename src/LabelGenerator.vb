' Lists stock items in a grid so labels can be printed for them. The items come from the ODBC
' source named by portno when DataSource is "Tally", or from Sheet1 of a workbook through
' connetionstring when it is "Excel". Load and btnRefresh both go through ReSet, which picks the
' loader, and the radio buttons and combo boxes reload the grid filtered by parent group or
' category. Each loader rebuilds the unbound tick column col0, and the Stickers column col1 when
' stickers is False, before binding a DataTable. btnPrint logs the grid to a text file, then calls
' CrystalReportData when LicCheck is True and shows Register otherwise.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports ADODB
Public Class LabelGenerator
    ''' <summary>
    ''' Lets radiobtnAllItems_CheckedChanged skip only its first reload for the "Excel" source.
    ''' Every later check reloads the sheet.
    ''' </summary>
    Dim JustLoaded As Boolean = True
    ''' <summary>
    ''' An ADO connection shared by every Tally load. AddTallyGroupData opens it and closes it
    ''' within one call, so it is never left open between loads.
    ''' </summary>
    Dim TallyCn As New Connection

    Private Sub LabelGenerator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Answering No cancels the close and keeps this form open. Only a confirmed close shows
        ' Main again.
        If MessageBox.Show("Sure You Want To Exit?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        Else
            Main.Show()
        End If
    End Sub

    Private Sub LabelGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblLabelSizeVal.Text = labelsize
        ' The two spinners are capped by the global LabelRowsNo and LabelColsNo, so a start row or
        ' column cannot lie outside the label sheet.
        NumericUpDown4.Maximum = LabelRowsNo
        NumericUpDown3.Maximum = LabelColsNo

        If LicCheck = False Then
            lblCmpName.Text = TallyCmpName & " - DEMO MODE"
            lblCmpName.ForeColor = Color.Maroon
        ElseIf LicCheck = True Then
            lblCmpName.Text = TallyCmpName & " - LICENCED"
            lblCmpName.ForeColor = Color.DarkGreen
        End If

        ReSet()
        If DataSource = "Tally" Then
            GroupBox2.Size = New Size(223, 154)
        ElseIf DataSource = "Excel" Then
            GroupBox2.Size = New Size(223, 82)
        End If
    End Sub
    ''' <summary>
    ''' For "Tally" the grid is loaded before the group and category lists are filled. For "Excel"
    ''' only the sheet is read. Any other DataSource value loads nothing.
    ''' </summary>
    Private Sub ReSet()
        If DataSource = "Tally" Then
            AddTallyGroupData()
            FillCmbBox("Select $Name From StockGroup", cmbGroup)
            FillCmbBox("Select $Name From StockCategory", cmbCategory)
        ElseIf DataSource = "Excel" Then
            AddExcelData()
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub ClearGrid()
        ' Clearing the data source first drops the bound columns. Only col0 and, when stickers is
        ' False, col1 are left, and the loop removes them by name.
        DataGridView1.DataSource = Nothing
        If DataGridView1.Columns.Count > 0 Then
            For i = 0 To DataGridView1.Columns.Count - 1
                DataGridView1.Columns.Remove("col" & i)
            Next
        End If
    End Sub
    Private Sub AddTallyGroupData()
        Try
            Dim strSQL As String
            ClearGrid()
            AddSelectCol()
            Dim rsstock = New Recordset
            Dim da As OleDb.OleDbDataAdapter
            Dim dt As DataTable
            strSQL = "" : Dim extracondi As String = ""
            ' The manual Stickers column is added before binding, so it sits at index 1 ahead of
            ' the bound columns. When stickers is True, index 1 is instead the selected
            ' $StkClBalance column.
            If stickers = False Then AddManualStickers()
            If radiobtnAllItems.Checked = True Then
                extracondi = "From StockItem"
            ElseIf radiobtnAddGroup.Checked = True Then
                ' Quotes are doubled so a name can contain an apostrophe. For example, a group
                ' typed as Men's becomes $Parent = 'Men''s'.
                extracondi = "From StockItem where $Parent = '" & Replace(cmbGroup.Text, "'", "''") & "'"
            ElseIf radiobtnAddCategory.Checked = True Then
                extracondi = "From StockItem where $Category = '" & Replace(cmbCategory.Text, "'", "''") & "'"
            End If
            strSQL = "Select" & IIf(stickers = True, " $StkClBalance,", " ") & barcode & "," & itemname & "," & rate & "," & units & ",$MfdByOnLabel,$Description" & "," & Custom1 & "," & Custom2 & "," & Custom3 & "," & Custom4 & "," & Custom5 & "," & Custom6 & " " & extracondi
            ' The DSN name is built from the port, so portno 9000 opens "TallyODBC_9000".
            TallyCn.Open("TallyODBC_" & portno)
            rsstock.Open((strSQL), TallyCn, ,)
            da = New OleDb.OleDbDataAdapter
            dt = New DataTable
            ' This Fill overload copies the ADO recordset into dt, so the recordset and connection
            ' are closed only after it returns.
            da.Fill(dt, rsstock)
            DataGridView1.DataSource = dt
            rsstock.Close()
            TallyCn.Close()
            SetColSettings(DataGridView1)
        Catch ex As Exception
            ' A query or fill that fails leaves the connection open, and the next load could not
            ' open it again.
            If TallyCn.State = ObjectStateEnum.adStateOpen Then TallyCn.Close()
        End Try
    End Sub

    Private Sub AddSelectCol()
        Dim chk As New DataGridViewCheckBoxColumn
        DataGridView1.Columns.Add(chk)
        chk.HeaderText = "Print"
        chk.Name = "col0"
    End Sub
    ''' <summary>
    ''' This is a plain text column, so counts typed into it are not checked as numbers here.
    ''' </summary>
    Private Sub AddManualStickers()
        DataGridView1.Columns.Add("col1", "Stickers")
    End Sub
    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' Column 0 is set ReadOnly in RowsAdded, so ticks change only through this toggle. The
        ' header row (RowIndex -1) is ignored.
        If e.ColumnIndex = 0 And e.RowIndex <> -1 Then
            DataGridView1.Rows(e.RowIndex).Cells(0).Value = Not DataGridView1.Rows(e.RowIndex).Cells(0).Value
        End If
        DataGridView1.Refresh()
    End Sub
    ''' <summary>
    ''' Every grid data error, whatever its cause, shows the same message. Handling the event stops
    ''' the grid's default error dialog.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("Enter Only Numeric Values", MsgBoxStyle.Information, "")
    End Sub
    Private Sub DataGridView1_RowsAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.RowsAdded, DataGridView1.DataBindingComplete
        ' This runs for every row, not only the added ones. Any rows unticked earlier are ticked
        ' again, and every sticker count is reset to manualval. Only CellMouseClick flips a tick.
        DataGridView1.Columns(0).ReadOnly = True
        For j As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(j).Cells(0).Value = True
        Next
        If stickers = False Then
            For j = 0 To DataGridView1.Rows.Count - 1
                DataGridView1(1, j).Value = manualval
            Next
        End If
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' A DBNull cell is skipped, because comparing DBNull with a String through late
            ' binding would throw.
            If DataGridView1.Item(5, i).Value Is DBNull.Value Then
                Continue For
            End If
            If DataGridView1.Item(5, i).Value = "" & Chr(4) & " Not Applicable" Then
                DataGridView1.Item(5, i).Value = ""
            End If
        Next
        SetColSettings(DataGridView1)
        DisableGridSort(DataGridView1)
    End Sub
    Private Sub btnToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToggle.Click
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        For j = 0 To DataGridView1.Rows.Count - 1
            ' The button caption decides the action. With "Select All" every row is ticked and the
            ' caption then becomes "Un-Select All", and the reverse on the next click.
            If btnToggle.Text = "Select All" Then
                DataGridView1.Rows(j).Cells(0).Value = True
            Else
                DataGridView1.Rows(j).Cells(0).Value = False
            End If
        Next
        If btnToggle.Text = "Un-Select All" Then
            btnToggle.Text = "Select All"
        Else
            btnToggle.Text = "Un-Select All"
        End If
        DataGridView1.Refresh()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        DataGridView1.Refresh()
        Dim ctr As Integer = 0
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Late-bound comparison: each row counts only when its tick cell converts to True.
            If DataGridView1.Rows(i).Cells(0).Value = True Then ctr += 1
        Next
        If ctr = 0 Then
            MsgBox("No Data Selected.", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        DataGridView1(1, 0).Selected = True
        'log file creation
        If Not System.IO.Directory.Exists(Application.StartupPath & "\PrintRecord") Then
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\PrintRecord")
        End If
        ' Date parts are not zero-padded, so minute 7 gives "-7". Two prints in the same minute
        ' produce the same file name.
        Grid2Text(Application.StartupPath & "\PrintRecord\" & System.DateTime.Now.Day & "-" & System.DateTime.Now.Month & "-" & System.DateTime.Now.Year & " " & System.DateTime.Now.Hour & "-" & System.DateTime.Now.Minute & ".txt", DataGridView1)
        ' Without a licence the grid is still logged, but Register is shown instead of the report.
        If LicCheck = False Then
            Register.Show()
        ElseIf LicCheck = True Then
            CrystalReportData()
        End If
    End Sub
    Private Sub radiobtnAddGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobtnAddGroup.CheckedChanged
        If radiobtnAddGroup.Checked = True Then
            cmbGroup.Enabled = True
            cmbCategory.Enabled = False
            cmbGroup.DroppedDown = True
            ClearGrid()
            ' With no group chosen yet, the grid stays empty until cmbGroup_SelectedIndexChanged
            ' loads it.
            If Not cmbGroup.Text = "" Then
                AddTallyGroupData()
            End If
        End If
    End Sub
    Private Sub cmbGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.Click
        cmbGroup.DroppedDown = True
    End Sub

    Private Sub radiobtnAllItems_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobtnAllItems.CheckedChanged
        If radiobtnAllItems.Checked = True Then
            cmbGroup.Enabled = False
            cmbCategory.Enabled = False
            If DataSource = "Tally" Then
                AddTallyGroupData()
            ElseIf DataSource = "Excel" Then
                ' Returns once without reloading, because ReSet from Load already reads the sheet
                ' for "Excel".
                If JustLoaded = True Then
                    JustLoaded = False
                    Exit Sub
                End If
                AddExcelData()
            End If
        End If
    End Sub

    Private Sub radiobtnAddCategory_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobtnAddCategory.CheckedChanged
        If radiobtnAddCategory.Checked = True Then
            cmbGroup.Enabled = False
            cmbCategory.Enabled = True
            cmbCategory.DroppedDown = True
            ClearGrid()
            If Not cmbCategory.Text = "" Then
                AddTallyGroupData()
            End If
        End If
    End Sub
    Private Sub cmbGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.SelectedIndexChanged
        AddTallyGroupData()
    End Sub

    Private Sub cmbCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCategory.SelectedIndexChanged
        AddTallyGroupData()
    End Sub

    ''' <summary>
    ''' Click also fires when the button is already checked. Re-clicking reopens SelectItems without
    ''' clearing the grid, while CheckedChanged clears it only when the check state changes.
    ''' </summary>
    Private Sub radiobtnAddManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobtnAddManual.Click
        If radiobtnAddManual.Checked = True Then
            cmbGroup.Enabled = False
            cmbCategory.Enabled = False
            SelectItems.Show()
        End If
    End Sub
    Private Sub radiobtnAddManual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobtnAddManual.CheckedChanged
        If radiobtnAddManual.Checked = True Then
            cmbGroup.Enabled = False
            cmbCategory.Enabled = False
            ClearGrid()
            SelectItems.Show()
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        fHelp.Show()
    End Sub

    Private Sub AddExcelData()
        Dim dt As DataTable
        Dim da As OleDb.OleDbDataAdapter
        ClearGrid()
        DataGridView2.DataSource = Nothing
        AddSelectCol()
        If stickers = False Then
            AddManualStickers()
        End If
        Try
            ' Fill opens and closes this connection by itself, so it is not opened explicitly.
            Dim cn As New OleDb.OleDbConnection(connetionstring)
            da = New OleDb.OleDbDataAdapter
            da.SelectCommand = New OleDb.OleDbCommand("SELECT * From [Sheet1$]", cn)

            dt = New DataTable
            da.Fill(dt)
            DataGridView1.DataSource = dt
            ' The clone holds the sheet's columns but no rows. Trigger reads its header text from
            ' it.
            DataGridView2.DataSource = dt.Clone()
            Trigger()

        Catch ex As Exception
            ' The message also covers failures inside Trigger, such as a sheet with fewer than two
            ' columns or fewer than two data rows. In that case the grid may already be bound.
            MsgBox("Missing/InValid Excel Data", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub Trigger()
        ' The company name is taken from the header of the sheet's second column, not from a cell
        ' value.
        TallyCmpName = DataGridView2.Columns.Item(1).HeaderText
        If LicCheck = False Then
            lblCmpName.Text = TallyCmpName & " - DEMO MODE"
            lblCmpName.ForeColor = Color.Maroon
        ElseIf LicCheck = True Then
            lblCmpName.Text = TallyCmpName & " - LICENCED"
            lblCmpName.ForeColor = Color.DarkGreen
        End If
        ' The first two data rows of the bound table are removed, and the grid follows through
        ' binding. A sheet with fewer than two rows throws here, and AddExcelData catches it.
        CType(DataGridView1.DataSource, DataTable).Rows.RemoveAt(0)
        CType(DataGridView1.DataSource, DataTable).Rows.RemoveAt(0)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Reloads using the current radio selection, since AddTallyGroupData reads the radio
        ' buttons. The group and category lists are also refilled for "Tally".
        ReSet()
    End Sub
End Class
