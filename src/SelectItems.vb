' Loads stock items from a Tally ODBC source or an Excel sheet into a grid with an added checkbox
' column. The user can search the grid and tick items, and ticked rows are copied into
' LabelGenerator's grid. Load picks the source from SubMods.DataSource and disables LabelGenerator
' while items are listed, and FormClosing enables it again. Searching moves the selection to the
' first row whose item name or barcode contains the typed text.
Imports System.Data.OleDb
Imports ADODB
Public Class SelectItems

    ''' <summary>
    ''' Both objects are reused by every AddFilterData call, which opens them and then closes them
    ''' again before it returns.
    ''' </summary>
    Dim TallyCn As New ADODB.Connection
    Dim rst As New ADODB.Recordset

    ''' <summary>
    ''' Runs on every close path, including Me.Close after a failed Excel read, so LabelGenerator is
    ''' never left disabled.
    ''' </summary>
    Private Sub SelectItems_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        LabelGenerator.Enabled = True
    End Sub

    Private Sub SelectItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The designer sets "Search Item " with a trailing space. It is reset here to the exact
        ' text compared in AddFilterData and TextBox1_TextChanged.
        Me.ComboBox1.Text = "Search Item"
        ' This unbound column is added before data binding, so it stays at index 0 and the bound
        ' data starts at index 1; Button1_Click and TextBox1_TextChanged rely on that offset.
        Dim chkbox As New DataGridViewCheckBoxColumn()
        DataGridView1.Columns.Add(chkbox)
        chkbox.HeaderText = "Select"
        chkbox.Name = "chk"

        If SubMods.DataSource = "Tally" Then
            AddFilterData()
        ElseIf SubMods.DataSource = "Excel" Then
            AddExcelData()
        End If

        ' Zero rows also results when DataSource is neither "Tally" nor "Excel", and
        ' LabelGenerator is then left enabled.
        If DataGridView1.RowCount = 0 Then
            MsgBox("Database is Empty", vbInformation, "")
        Else
            LabelGenerator.Enabled = False
        End If
    End Sub
    Private Sub AddExcelData()
        ' Reads the whole of Sheet1 through OLE DB with the shared connetionstring.
        Dim ExlCn As New System.Data.OleDb.OleDbConnection(connetionstring)
        Dim sda As New OleDbDataAdapter
        sda.SelectCommand = New OleDbCommand("SELECT * From [Sheet1$]", ExlCn)
        Dim dbDataSet As New DataTable
        Try
            sda.Fill(dbDataSet)
        Catch ex As Exception
            ' After Me.Close the method still goes on to bind the empty table, whose ColumnCount
            ' check then skips the column settings and the row trimming.
            MsgBox("Missing/InValid Excel Data", vbExclamation)
            Me.Close()
        End Try
        DataGridView1.DataSource = dbDataSet

        ' More than two columns means the checkbox plus at least two data columns.
        If DataGridView1.ColumnCount > 2 Then
            SetColSettings(DataGridView1)
            ' Drops the first two data rows under the sheet header, or as many as there are.
            If dbDataSet.Rows.Count > 0 Then dbDataSet.Rows.RemoveAt(0)
            If dbDataSet.Rows.Count > 0 Then dbDataSet.Rows.RemoveAt(0)
        End If
    End Sub

    Private Sub AddFilterData()
        Dim qry As String = ""
        Dim filt As String = ""
        ' Empty search text lists every item; otherwise the ComboBox text must match exactly, or
        ' filt stays empty and the query has no From clause.
        If TextBox1.Text = "" Then
            filt = "From StockItem"
        ElseIf ComboBox1.Text = "Search Item" Then
            ' Quotes are doubled, so O'Neil becomes 'O''Neil' inside the literal.
            filt = "From StockItem where " & itemname & " contains '" & Replace(TextBox1.Text, "'", "''") & "'"
        ElseIf ComboBox1.Text = "Search Barcode" Then
            filt = "From StockItem where " & SubMods.barcode & " contains '" & Replace(TextBox1.Text, "'", "''") & "'"
        End If

        ' The grid columns follow this order: opening balance at 1, barcode at 2, item name at 3
        ' and rate at 4. TextBox1_TextChanged and Button1_Click depend on these positions.
        qry = "Select $openingBalance," & SubMods.barcode & "," & SubMods.itemname & "," & SubMods.rate & "," & SubMods.units & ",$MfdByOnLabel,$Description," & Custom1 & "," & Custom2 & "," & Custom3 & "," & Custom4 & "," & Custom5 & "," & Custom6 & " " & filt
        DataGridView1.DataSource = Nothing
        ' The DSN name is built from portno, so port 9000 gives "TallyODBC_9000".
        TallyCn.Open("TallyODBC_" & portno, "", "", -1)
        rst.Open(qry, TallyCn)
        Dim sda As New OleDbDataAdapter
        Dim dbDataSet As New DataTable()
        ' This Fill overload copies the ADO Recordset into the DataTable, so the recordset and
        ' connection can be closed right after.
        sda.Fill(dbDataSet, rst)
        DataGridView1.DataSource = dbDataSet
        rst.Close()
        TallyCn.Close()

        If DataGridView1.ColumnCount > 2 Then
            SetColSettings(DataGridView1)
        End If
    End Sub

    Private Sub ComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ComboBox1.DroppedDown = True

    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        e.SuppressKeyPress = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim selcnt As Integer = 0
        For i As Integer = 0 To DataGridView1.RowCount - 1
            ' A cell that was never ticked holds Nothing, which VB converts to False here.
            If DataGridView1.Item(0, i).Value = True Then
                selcnt = selcnt + 1
            End If
        Next

        If selcnt > 0 Then

            ' The target columns are only built while the LabelGenerator grid has no rows.
            If LabelGenerator.DataGridView1.RowCount <= 0 Then
                Dim chkbox1 As New DataGridViewCheckBoxColumn()
                LabelGenerator.DataGridView1.Columns.Add(chkbox1)
                chkbox1.HeaderText = "Print"
                chkbox1.Name = "col0"

                LabelGenerator.DataGridView1.Columns.Add("col1", "Stickers")
                LabelGenerator.DataGridView1.Columns.Add("col2", "Barcode")
                LabelGenerator.DataGridView1.Columns.Add("col3", "Item Name")
                LabelGenerator.DataGridView1.Columns.Add("col4", "Mrp")
                LabelGenerator.DataGridView1.Columns.Add("col5", "Units")
                LabelGenerator.DataGridView1.Columns.Add("col6", "cmp")
                LabelGenerator.DataGridView1.Columns.Add("col7", "Desc")
                LabelGenerator.DataGridView1.Columns.Add("col8", "Custom1")
                LabelGenerator.DataGridView1.Columns.Add("col9", "Custom2")
                LabelGenerator.DataGridView1.Columns.Add("col10", "Custom3")
                LabelGenerator.DataGridView1.Columns.Add("col11", "Custom4")
                LabelGenerator.DataGridView1.Columns.Add("col12", "Custom5")
                LabelGenerator.DataGridView1.Columns.Add("col13", "Custom6")

            End If

            For i As Integer = 0 To DataGridView1.RowCount - 1
                ' A second pass copies the same rows that were counted above.
                If DataGridView1.Item(0, i).Value = True Then
                    ' Copies grid columns 1 to 13 into col1 to col13 by position. The order
                    ' depends on the SELECT in AddFilterData, so changing either side breaks the
                    ' mapping.
                    ' The row holds its values before it is added, so that RowsAdded sees them.
                    Dim row As New DataGridViewRow
                    row.CreateCells(LabelGenerator.DataGridView1, New Object() {True, DataGridView1.Item(1, i).Value, DataGridView1.Item(2, i).Value, DataGridView1.Item(3, i).Value, DataGridView1.Item(4, i).Value, DataGridView1.Item(5, i).Value, DataGridView1.Item(6, i).Value, DataGridView1.Item(7, i).Value, DataGridView1.Item(8, i).Value, DataGridView1.Item(9, i).Value, DataGridView1.Item(10, i).Value, DataGridView1.Item(11, i).Value, DataGridView1.Item(12, i).Value, DataGridView1.Item(13, i).Value})
                    LabelGenerator.DataGridView1.Rows.Add(row)
                End If
            Next
            ' Shown only when at least one row was copied.
            LabelGenerator.btnToggle.Visible = True
        End If

        ' With no ticks the user confirms before closing; otherwise the form closes after copying.
        If selcnt < 1 Then
            If MessageBox.Show("No Item Selected. Exit?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim found As Boolean = False
        Dim j As Integer = 0
        Dim str As String = ""
        ' Clears earlier selections so that only the new match stays highlighted.
        For i As Integer = 0 To Me.DataGridView1.RowCount - 1

            Me.DataGridView1.Rows(i).Selected = False
        Next
        ' j is declared outside the loop so it keeps the index of the match after Exit For. For
        ' example, typing "sug" matches a row named "Brown Sugar" because both sides are
        ' lower-cased.
        For j = 0 To Me.DataGridView1.RowCount - 1
            If ComboBox1.Text = "Search Item" Then
                str = LCase(DataGridView1(3, j).Value.ToString)
            ElseIf ComboBox1.Text = "Search Barcode" Then
                str = LCase(DataGridView1(2, j).Value.ToString)
            End If

            If str.Contains(LCase(Me.TextBox1.Text)) Then
                found = True
                Exit For
            End If
        Next
        If found Then
            Me.DataGridView1.Rows(j).Selected = True
            Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(j).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Handles every grid data error with this one message instead of the default DataGridView
    ''' error dialog.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("Enter Only Numeric Values", vbInformation, "")
    End Sub
End Class
