' Stand-in for System.Data.OleDb, which Mono does not implement (it throws even from a finalizer),
' and for the Excel OLE DB provider, which is Windows-only. Fill reads the workbook that the
' connection string's Data Source names through the ExcelDataReader package, the sheet that
' [Sheet$] names, with the first row as the column names (HDR=YES); or it copies an ADODB recordset.
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Public Property ConnectionString As String

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        ''' <summary>
        ''' A missing workbook or sheet throws. A blank header becomes F1, F2, ... by position, and an
        ''' empty cell DBNull.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim source As New Common.DbConnectionStringBuilder With {.ConnectionString = SelectCommand.Connection.ConnectionString}
            Dim sheet As String = Regex.Match(SelectCommand.CommandText, "\[(.+)\$\]").Groups(1).Value
            Using book = IO.File.OpenRead(source("Data Source")), reader = ExcelDataReader.ExcelReaderFactory.CreateReader(book)
                Do Until String.Equals(reader.Name, sheet, StringComparison.OrdinalIgnoreCase)
                    If Not reader.NextResult() Then Throw New InvalidOperationException("'" & sheet & "$' is not a valid name.")
                Loop
                If reader.Read() Then
                    For i = 0 To reader.FieldCount - 1
                        Dim name As String = Convert.ToString(reader.GetValue(i))
                        dataTable.Columns.Add(If(name = "", "F" & (i + 1), name))
                    Next
                End If
                While reader.Read()
                    Dim row As DataRow = dataTable.NewRow()
                    For i = 0 To reader.FieldCount - 1
                        If reader.GetValue(i) IsNot Nothing Then row(i) = reader.GetValue(i)
                    Next
                    dataTable.Rows.Add(row)
                End While
            End Using
            Return dataTable.Rows.Count
        End Function

        Public Function Fill(ByVal dataTable As DataTable, ByVal ADODBRecordSet As Object) As Integer
            dataTable.Merge(CType(ADODBRecordSet, ADODB.Recordset).Rows)
            Return dataTable.Rows.Count
        End Function
    End Class
End Namespace
