' Stand-in for Microsoft Excel, which CreateObject("Excel.Application") starts through COM on
' Windows; compiled in off Windows only. It opens the .xls workbook through NuGet's NPOI, sets the
' cells that the program writes, and writes the workbook back to its file when it is closed with
' SaveChanges.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace Excel

    <ProgId("Excel.Application")> _
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal fileName As String) As Workbook
            Return New Workbook(fileName)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly fileName As String
        Private ReadOnly book As HSSFWorkbook

        Public Sub New(ByVal fileName As String)
            Me.fileName = fileName
            Using stream As FileStream = File.OpenRead(fileName)
                book = New HSSFWorkbook(stream)
            End Using
        End Sub

        Public ReadOnly Property Sheets(ByVal name As String) As Worksheet
            Get
                Return New Worksheet(book.GetSheet(name))
            End Get
        End Property

        Public Sub Close(ByVal SaveChanges As Boolean)
            If Not SaveChanges Then Return
            Using stream As FileStream = File.Create(fileName)
                book.Write(stream)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As ISheet

        Public Sub New(ByVal sheet As ISheet)
            Me.sheet = sheet
        End Sub

        Public ReadOnly Property UsedRange As Range
            Get
                Return New Range(sheet)
            End Get
        End Property

        ' A number is stored as a number, any other value as text, and DBNull leaves the cell empty.
        Public WriteOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Set(ByVal value As Object)
                Dim sheetRow As IRow = If(sheet.GetRow(row - 1), sheet.CreateRow(row - 1))
                Dim cell As ICell = sheetRow.CreateCell(column - 1)
                If TypeOf value Is Double Then
                    cell.SetCellValue(CDbl(value))
                ElseIf Not TypeOf value Is DBNull Then
                    cell.SetCellValue(CStr(value))
                End If
            End Set
        End Property
    End Class

    Public Class Range
        Private ReadOnly sheet As ISheet

        Public Sub New(ByVal sheet As ISheet)
            Me.sheet = sheet
        End Sub

        ' Empties the sheet by removing its rows, so that rows left from a longer list go too.
        Public Sub ClearContents()
            For index As Integer = sheet.LastRowNum To 0 Step -1
                If sheet.GetRow(index) IsNot Nothing Then sheet.RemoveRow(sheet.GetRow(index))
            Next
        End Sub
    End Class

End Namespace
