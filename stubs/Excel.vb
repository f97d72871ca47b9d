' Stand-in for Microsoft Excel, which CreateObject("Excel.Application") starts through COM on
' Windows; compiled in off Windows only. It keeps the cells that are set in memory and writes no
' file, as the program never asks Excel to save.
Imports System.Runtime.InteropServices

Namespace Excel

    <ProgId("Excel.Application")> _
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal fileName As String) As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly sheetsByName As New Dictionary(Of String, Worksheet)

        Public ReadOnly Property Sheets(ByVal name As String) As Worksheet
            Get
                If Not sheetsByName.ContainsKey(name) Then sheetsByName(name) = New Worksheet
                Return sheetsByName(name)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return values(Tuple.Create(row, column))
            End Get
            Set(ByVal value As Object)
                values(Tuple.Create(row, column)) = value
            End Set
        End Property
    End Class

End Namespace
