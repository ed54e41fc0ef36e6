Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The program's globals and the routines that the forms share. The settings among the globals
''' take their values from My.Settings in LoadSettings; LicCheck and TallyCmpName are set at run
''' time by Validation and the label generator.
''' </summary>
Module SubMods
    Public DataSource, portno, connetionstring, cmpname, MrpTitle As String
    Public barcode, itemname, rate, units, Custom1, Custom2, Custom3, Custom4, Custom5, Custom6 As String
    Public labelsize, LabelFamily As String
    Public LabelRowsNo, LabelColsNo, manualval As Integer
    Public stickers, itemdesc As Boolean
    Public rptDoc As ReportDocument
    Public LicCheck As Boolean
    Public TallyCmpName As String

    ''' <summary>
    ''' Sets the globals from My.Settings. The label layout sets the report, its family and the
    ''' number of columns; every layout has 8 rows to the A4 sheet.
    ''' </summary>
    Public Sub LoadSettings()
        With My.Settings
            DataSource = .DataSource : portno = .portno
            connetionstring = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & .ExcelFile & ";Extended Properties=""Excel 12.0;HDR=YES"""
            barcode = .barcode : itemname = .itemname : rate = .rate : units = .units
            Custom1 = .Custom1 : Custom2 = .Custom2 : Custom3 = .Custom3 : Custom4 = .Custom4 : Custom5 = .Custom5 : Custom6 = .Custom6
            stickers = .stickers : manualval = .manualval : itemdesc = .itemdesc : cmpname = .cmpname : MrpTitle = .MrpTitle
            labelsize = .labelsize
        End With
        LabelRowsNo = 8
        Select Case labelsize
            Case "16 Labels" : LabelColsNo = 2 : LabelFamily = "Type1" : rptDoc = New LabelS16
            Case "24 Labels Type2" : LabelColsNo = 3 : LabelFamily = "Type2" : rptDoc = New S24T2
            Case Else : LabelColsNo = 3 : LabelFamily = "Type1" : rptDoc = New LabelS24
        End Select
    End Sub

    ''' <summary>
    ''' Names columns 1 to 13 by position, as SelectItems names the label generator's columns, and
    ''' leaves only the tick (0) and the sticker count (1) editable.
    ''' </summary>
    Public Sub SetColSettings(ByVal grid As DataGridView)
        Dim headers() As String = {"Stickers", "Barcode", "Item Name", "Mrp", "Units", "cmp", "Desc", "Custom1", "Custom2", "Custom3", "Custom4", "Custom5", "Custom6"}
        For i = 1 To Math.Min(headers.Length, grid.ColumnCount - 1)
            grid.Columns(i).HeaderText = headers(i - 1)
            grid.Columns(i).ReadOnly = i > 1
        Next
    End Sub

    ''' <summary>
    ''' The forms read cells by fixed index, so no column may sort.
    ''' </summary>
    Public Sub DisableGridSort(ByVal grid As DataGridView)
        For Each col As DataGridViewColumn In grid.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Writes the grid as text: the header texts, then a line for each row, cells separated by tabs.
    ''' </summary>
    Public Sub Grid2Text(ByVal path As String, ByVal grid As DataGridView)
        Dim lines As New List(Of String) From {String.Join(vbTab, grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))}
        For Each row As DataGridViewRow In grid.Rows
            lines.Add(String.Join(vbTab, row.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        Next
        IO.File.WriteAllLines(path, lines)
    End Sub

    ''' <summary>
    ''' Adds the query's first field to the combo, leaving out what it already holds, so a refresh
    ''' keeps the chosen entry.
    ''' </summary>
    Public Sub FillCmbBox(ByVal query As String, ByVal combo As ComboBox)
        For Each row As DataRow In TallyTable(query).Rows
            If Not combo.Items.Contains(row(0)) Then combo.Items.Add(row(0))
        Next
    End Sub

    ''' <summary>
    ''' The first field of the first row; throws where Tally answers no row.
    ''' </summary>
    Public Function GetValFromTally(ByVal query As String) As String
        Return TallyTable(query).Rows(0)(0).ToString()
    End Function

    Private Function TallyTable(ByVal query As String) As DataTable
        Dim cn As New ADODB.Connection
        Dim rs As New ADODB.Recordset
        Dim da As New OleDb.OleDbDataAdapter
        Dim dt As New DataTable
        cn.Open("TallyODBC_" & portno)
        rs.Open(query, cn)
        da.Fill(dt, rs)
        rs.Close()
        cn.Close()
        Return dt
    End Function

    ''' <summary>
    ''' The serial number of the drive that holds the program.
    ''' </summary>
    Public Function GetHDNo() As String
        Return CreateObject("Scripting.FileSystemObject").GetDrive(IO.Path.GetPathRoot(Application.StartupPath)).SerialNumber
    End Function

    ''' <summary>
    ''' True only where sys.lic in the program's folder holds the key for the code on its first
    ''' line: the upper-case hexadecimal SHA-256 of the code's text.
    ''' </summary>
    Public Function checklic(ByVal code As String) As Boolean
        Dim licfile As String = IO.Path.Combine(Application.StartupPath, "sys.lic")
        If Not IO.File.Exists(licfile) Then Return False
        Dim hash() As Byte = Security.Cryptography.SHA256.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(code))
        Return IO.File.ReadLines(licfile).FirstOrDefault() = BitConverter.ToString(hash).Replace("-", "")
    End Function
End Module
