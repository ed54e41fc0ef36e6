' Stand-in for ADODB (COM) over Tally's ODBC driver, neither of which is here. A DSN is a folder
' under the path that the environment variable TALLY_DSN_DIR names (stubs/tally); each Tally
' collection in it is a tab-separated file, its first line naming the fields. Recordset.Open reads
' the queries that Barcoder sends: Select <fields> From <collection>, with an optional
' where <field> = '<text>' or where <field> contains '<text>'; text that is not quoted is a syntax
' error.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace Global.ADODB
    Public Class Connection
        Friend Folder As String

        ''' <summary>
        ''' Throws where the DSN has no folder, as an ODBC connect to a Tally that isn't running does,
        ''' and where the connection is already open, as ADO does.
        ''' </summary>
        Public Sub Open(Optional ByVal ConnectionString As String = "", Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
            If Folder IsNot Nothing Then Throw New COMException("Operation is not allowed when the object is open.")
            Dim dsn As String = IO.Path.Combine(Environment.GetEnvironmentVariable("TALLY_DSN_DIR") & "", ConnectionString)
            If Not IO.Directory.Exists(dsn) Then Throw New COMException("[ODBC Driver Manager] Data source name not found: " & ConnectionString)
            Folder = dsn
        End Sub

        Public Sub Close()
            Folder = Nothing
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(Folder Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property
    End Class

    Public Class Recordset
        Friend Rows As DataTable

        ''' <summary>
        ''' Field names and the where clause match without regard to case; a field that the
        ''' collection lacks, or an empty cell, comes back as DBNull.
        ''' </summary>
        Public Sub Open(ByVal Source As Object, ByVal ActiveConnection As Object, Optional ByVal CursorType As Integer = -1, Optional ByVal LockType As Integer = -1, Optional ByVal Options As Integer = -1)
            Dim query As Match = Regex.Match(Source, "^\s*Select\s+(.+?)\s+From\s+(\w+)(?:\s+where\s+(\S+)\s+(=|contains)\s+('(?:[^']|'')*'))?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not query.Success Then Throw New COMException("[ODBC] Syntax error: " & Source)
            Dim lines() As String = IO.File.ReadAllLines(IO.Path.Combine(CType(ActiveConnection, Connection).Folder, query.Groups(2).Value & ".tsv"))
            Dim names() As String = lines(0).Split(vbTab)
            Dim fields() As String = query.Groups(1).Value.Split(","c).Select(Function(f) f.Trim()).ToArray()
            Dim wanted As String = query.Groups(5).Value
            If wanted <> "" Then wanted = wanted.Substring(1, wanted.Length - 2).Replace("''", "'")
            Rows = New DataTable
            For Each field In fields
                Rows.Columns.Add(field)
            Next
            For Each line In lines.Skip(1)
                Dim cells() As String = line.Split(vbTab)
                Dim Cell = Function(field As String) As Object
                               Dim i As Integer = Array.FindIndex(names, Function(n) String.Equals(n, field, StringComparison.OrdinalIgnoreCase))
                               If i < 0 OrElse i >= cells.Length OrElse cells(i) = "" Then Return DBNull.Value
                               Return cells(i)
                           End Function
                If query.Groups(3).Success Then
                    Dim have As String = Cell(query.Groups(3).Value).ToString()
                    If query.Groups(4).Value = "=" AndAlso Not String.Equals(have, wanted, StringComparison.OrdinalIgnoreCase) Then Continue For
                    If query.Groups(4).Value <> "=" AndAlso have.IndexOf(wanted, StringComparison.OrdinalIgnoreCase) < 0 Then Continue For
                End If
                Rows.Rows.Add(fields.Select(Cell).ToArray())
            Next
        End Sub

        Public Sub Close()
            Rows = Nothing
        End Sub
    End Class

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum
End Namespace
