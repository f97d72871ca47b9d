Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Lets the user load an .xls song list into a grid, delete rows, and save the list both to a text
''' file and back into the same workbook.
''' </summary>
Public Class SongManager
    Dim Excel_xls, Excel_xlsx, Text_txt As String
    Dim Open_File As String
    Dim MyOleDb_cn As New OleDbConnection
    Dim MyOleDb_cmd As New OleDbCommand
    Dim MyData As OleDbDataAdapter
    ''' <summary>
    ''' Table 0 of this DataSet holds the loaded sheet; the grid, deletion and saving all work on
    ''' it.
    ''' </summary>
    Public MDS As New DataSet
    Dim nMDS As New DataSet
    Public sheetNameInput, sheetName As String
    Public sBS As New BindingSource
    Public mDT As New DataTable
    ''' <summary>
    ''' These counters are reset each time the form loads.
    ''' </summary>
    Dim deleteCount, addCount As Integer
    Private Sub SongManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is sized from the form, leaving a margin for the buttons.
        DataView.Size = New System.Drawing.Size(Me.Width - 35, Me.Height - 110)
        SongInformation.Close()
        SheetInputDialog.Close()
        AddSong_Button.Visible = False
        Modify_Button.Visible = False
        deleteCount = 0
        addCount = 0
    End Sub

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        Me.Close()
    End Sub


    Private Sub OFD_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OFD_Button.Click
        Excel_xls = "Excel 2000-2003(*.xls)|*.xls"
        OpenDataBase.Filter = Excel_xls
        OpenDataBase.FilterIndex = 1
        OpenDataBase.RestoreDirectory = True
        OpenDataBase.InitialDirectory = "C:\"
        If OpenDataBase.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Open_File = OpenDataBase.FileName
            ' The Jet 4.0 provider with Excel 8.0 properties reads the chosen .xls file, and
            ' Open_File is kept so that saving writes back to this same workbook.
            MyOleDb_cn = New OleDbConnection("Provider=Microsoft.Jet.OleDb.4.0;Data Source=" & Open_File & ";Extended Properties=Excel 8.0")
            ' Only a sheet named Sheet1 is read; without one, the Fill below fails.
            MyOleDb_cmd = New OleDbCommand("Select * from [Sheet1$]", MyOleDb_cn)
            MyData = New OleDbDataAdapter(MyOleDb_cmd)
            ' Fill would add these rows to those of a file opened before, so that table goes first.
            MDS.Tables.Clear()
            MyData.Fill(MDS)
            sBS.DataSource = MDS.Tables(0)
            DataView.DataSource = sBS
            sBS.ResetBindings(False)
            ' Adding is offered only once a list has been loaded.
            AddSong_Button.Visible = True
        End If
    End Sub
    Private Sub AddSong_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSong_Button.Click
        SongInformation.Show()
        addCount = addCount + 1 '記錄使用增加按鈕使用次數
        ' Hiding rather than closing keeps the loaded list and counters for when this form is
        ' shown again.
        Me.Hide()
    End Sub

    Private Sub DeleteSong_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSong_Button.Click
        If DataView.CurrentCell Is Nothing Then Exit Sub
        Dim i As Integer = DataView.CurrentCell.RowIndex
        ' A sorted grid's index is not the table's, so the row that the grid row shows is removed,
        ' whether or not the grid has deleted it already.
        Dim Song As DataRow = CType(DataView.Rows(i).DataBoundItem, DataRowView).Row
        DataView.Rows.RemoveAt(i)
        sBS.ResetBindings(True)
        Song.Delete()
        ' AcceptChanges turns the deletion into a removal, so the copy made when saving no longer
        ' holds the row.
        MDS.Tables(0).AcceptChanges()
        deleteCount = deleteCount + 1
        ' Plain assignment makes nMDS refer to the same DataSet as MDS, not to a copy.
        nMDS = MDS
    End Sub

    Private Sub SaveSong_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSong_Button.Click

        nMDS = MDS
        ' With nothing loaded there is no table to save.
        If nMDS.Tables.Count = 0 Then Exit Sub
        Dim nDT As DataTable = nMDS.Tables(0).Copy
        Dim nC As DataColumn
        Dim nR As DataRow
        Dim FilterSet As String
        Dim Excel, Book, WorkSheet As Object
        Dim Column, Row As Integer
        FilterSet = "文字檔(*.txt)|*.txt"
        SaveDataBase.Filter = FilterSet
        SaveDataBase.FilterIndex = 1
        SaveDataBase.InitialDirectory = "C:\"
        SaveDataBase.RestoreDirectory = True
        If SaveDataBase.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim mFS As New System.IO.FileStream(SaveDataBase.FileName, IO.FileMode.Create, _
            IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
            ' Encoding.Unicode writes UTF-16 with a byte-order mark, and disposing the writer also
            ' closes mFS.
            Using mSW As New StreamWriter(mFS, System.Text.Encoding.Unicode)
                mSW.Write("<songlist>")
                mSW.WriteLine()
                ' The header line lists every caption followed by ";", and the 歌曲編號 caption is
                ' prefixed with "#".
                For Each nC In nDT.Columns
                    If nC.Caption = "歌曲編號" Then
                        mSW.Write("#")
                        mSW.Write(nC.Caption & ";")
                    ElseIf nC.Caption <> "歌曲編號" Then
                        mSW.Write(nC.Caption & ";")
                    End If
                Next
                mSW.WriteLine()
                For Each nR In nDT.Rows
                    For Each nC In nDT.Columns
                        ' A song number exactly four characters long is padded to five, so "1234"
                        ' is written as "01234;"; this test is made on ColumnName, while the
                        ' header test uses Caption.
                        If nR(nC).ToString.Length < 5 And nR(nC).ToString.Length > 3 And (nC.ColumnName = "#歌曲編號" Or nC.ColumnName = "歌曲編號") Then
                            mSW.Write("0" & nR(nC).ToString & ";")
                        ElseIf nR(nC).ToString <> "@" Then
                            mSW.Write(nR(nC).ToString & ";")
                        ElseIf nR(nC).ToString = "@" Then
                            mSW.Write(nR(nC).ToString)
                        End If
                    Next
                    mSW.WriteLine()
                Next
                mSW.Write("</songlist>")
            End Using
            ' Excel is driven through late-bound automation, so it must be installed, and the
            ' workbook opened is the one the list was read from.
            Excel = CreateObject("Excel.Application")
            Book = Excel.workbooks.open(Open_File)
            WorkSheet = Book.sheets("Sheet1")
            ' The sheet is emptied first, so rows left from a longer list do not stay after the songs.
            WorkSheet.UsedRange.ClearContents()
            ' Excel cells are 1-based, so column Column takes its caption from table column Column
            ' - 1, and captions fill row 1.
            For Column = 1 To nDT.Columns.Count()
                If nMDS.Tables(0).Columns(Column - 1).Caption = "歌曲編號" Then
                    WorkSheet.cells(1, Column) = "歌曲編號"
                ElseIf nMDS.Tables(0).Columns(Column - 1).Caption <> "歌曲編號" Then
                    WorkSheet.cells(1, Column) = nMDS.Tables(0).Columns(Column - 1).Caption
                End If
            Next

            ' Data starts on row 2 below the captions, so table row 0 goes to sheet row 2.
            For Row = 0 To nDT.Rows.Count - 1
                For Column = 0 To nDT.Columns.Count() - 1
                    WorkSheet.cells(Row + 2, Column + 1) = nDT.Rows(Row).Item(Column)
                Next
            Next
            ' The workbook is saved in place, then Excel is quit and the references are dropped
            ' before GC.Collect, so the COM objects can be released.
            Book.Close(SaveChanges:=True)
            Excel.quit
            WorkSheet = Nothing
            Book = Nothing
            Excel = Nothing
            GC.Collect()
        End If
    End Sub
End Class
