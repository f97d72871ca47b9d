' Stand-in for the Jet 4.0 OLE DB provider, which is Windows-only; compiled in off Windows only.
' It reads the sheet that "Select * from [Name$]" names from the .xls workbook that the
' connection string's Data Source names, through ExcelDataReader, and fills a table as Jet does
' for Excel 8.0: the first row gives the column names, a column whose cells are all numbers is
' Double and any other String, and the rows are accepted.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.selectCommand = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim connection As New DbConnectionStringBuilder With {.ConnectionString = selectCommand.Connection.ConnectionString}
            Dim sheetName As String = Regex.Match(selectCommand.CommandText, "\[(.+)\$\]").Groups(1).Value
            Dim rows As New List(Of Object())
            Using stream As FileStream = File.OpenRead(CStr(connection("Data Source")))
                Using reader As IExcelDataReader = ExcelReaderFactory.CreateBinaryReader(stream)
                    Do While reader.Name <> sheetName
                        If Not reader.NextResult() Then Throw New InvalidOperationException("The workbook has no sheet named '" & sheetName & "'.")
                    Loop
                    Do While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        For column As Integer = 0 To row.Length - 1
                            row(column) = reader.GetValue(column)
                        Next
                        rows.Add(row)
                    Loop
                End Using
            End Using

            Dim records As List(Of Object()) = rows.Skip(1).ToList()
            Dim table As DataTable = dataSet.Tables("Table")
            If table Is Nothing Then
                table = dataSet.Tables.Add("Table")
                For index As Integer = 0 To rows(0).Length - 1
                    Dim column As Integer = index
                    Dim cells As IEnumerable(Of Object) = records.Select(Function(record) record(column)).Where(Function(cell) cell IsNot Nothing)
                    Dim allNumbers As Boolean = cells.Any() AndAlso cells.All(Function(cell) TypeOf cell Is Double)
                    table.Columns.Add(CStr(rows(0)(column)), If(allNumbers, GetType(Double), GetType(String)))
                Next
            End If
            For Each record As Object() In records
                table.LoadDataRow(record.Select(Function(cell) If(cell, DBNull.Value)).ToArray(), True)
            Next
            Return records.Count
        End Function
    End Class

End Namespace
