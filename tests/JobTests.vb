' One test for each job of the program, from its own start and through its own forms.
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit calls this after each test; CloseAll disposes every form and drops the My.Forms
    ''' instances, so the next test gets a new SongManager and SongInformation that are not hidden
    ''' and hold no table from this test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub StartShowsTheManagerWithItsButtonsAndGrid()
        ' The checks run from a timer inside the message loop that Run starts. After 50 ms the
        ' tick disposes the timer so that it fires once, copies what it sees into these locals,
        ' and closes the main form, which ends Run. The asserts come after Run returns.
        Dim isManager As Boolean
        Dim title As String = Nothing
        Dim shownButtons As String() = Nothing
        Dim roomLeft As Drawing.Size
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   Dim mainForm As Form = Application.OpenForms(0)
                                   isManager = mainForm Is Forms.SongManager
                                   title = mainForm.Text
                                   shownButtons = mainForm.Controls.OfType(Of Button)().Where(Function(button) button.Visible).Select(Function(button) button.Text).ToArray()
                                   ' Window size minus grid size; the expected 35 by 110 means the
                                   ' grid is 35 pixels narrower and 110 pixels shorter than the
                                   ' window.
                                   roomLeft = mainForm.Size - Forms.SongManager.DataView.Size
                                   mainForm.Close()
                               End Sub
        timer.Start()
        Global.歌曲管理程式.My.MyProject.Application.Run(New String() {})
        Assert.True(isManager)
        Assert.Equal("歌曲管理程式", title)
        ' Buttons come in the order of the form's Controls collection; the add-song button is not
        ' among them until a file is opened, as the next test checks.
        Assert.Equal({"結束程式", "儲存", "刪除歌曲", "選擇歌曲資料庫"}, shownButtons)
        Assert.Equal(New Drawing.Size(35, 110), roomLeft)
    End Sub

    <Fact>
    Public Sub OpenFillsTheGridFromSheet1()
        ' OpenSampleDatabase works on a temp copy of songs.xls and answers the open dialog that
        ' OFD_Button shows; the sample sheet has four songs, the first named 月亮代表我的心 in column 1.
        Dim manager As SongManager = OpenSampleDatabase()
        Assert.Equal("Excel 2000-2003(*.xls)|*.xls", manager.OpenDataBase.Filter)
        Assert.Equal("歌曲編號", manager.DataView.Columns(0).HeaderText)
        Assert.Equal(4, manager.DataView.Rows.Count)
        Assert.Equal("月亮代表我的心", manager.DataView.Rows(0).Cells(1).Value)
        Assert.True(manager.AddSong_Button.Visible)
    End Sub

    <Fact>
    Public Sub OpeningAFileAgainReplacesTheRows()
        Dim manager As SongManager = OpenSampleDatabase()
        ' The copy just opened is opened again; four rows rather than eight show that a second
        ' open replaces the table instead of appending to it.
        OpenDatabase(manager.OpenDataBase.FileName)
        Assert.Equal(4, manager.DataView.Rows.Count)
    End Sub

    <Fact>
    Public Sub AddSongAppendsARowInColumnOrder()
        ' Opening the song form hides the manager until that form closes.
        Dim song As SongInformation = OpenSongInformation()
        Dim manager As SongManager = Forms.SongManager
        Assert.False(manager.Visible)
        Assert.Equal({2, 5, 9, 4, 2, 4}, {song.machineType.Items.Count, song.Media_Type.Items.Count, song.Song_Type.Items.Count, song.Singer_Type.Items.Count, song.VCD_Voice.Items.Count, song.KTV_Song_Type.Items.Count})
        song.machineType.Text = "公播機"
        ' The sample numbers are 01001, 01003, 10001 and 10002, so for 公播機 the lowest free number
        ' is 01002, zero-padded to five digits.
        song.System_Default_Button.PerformClick()
        Assert.Equal("01002", song.Song_Number.Text)
        song.Media_Type.Text = "音樂歌曲"
        song.Song_Name.Text = "甜蜜蜜"
        song.Song_Type.Text = "國語歌曲"
        song.Singer_Type.Text = "女歌星"
        song.Singer_Name.Text = "鄧麗君"
        song.Song_Writting.Text = "莊奴"
        song.Melody_Writting.Text = "印尼民謠"
        song.VCD_Voice.Text = "右聲道"
        song.KTV_Song_Type.Text = "MP3"
        song.Writen_OK_Button.PerformClick()
        Assert.True(song.IsDisposed)
        Assert.True(manager.Visible)
        Assert.Equal(5, manager.DataView.Rows.Count)
        ' Columns follow the sheet's order, as in the header line of the save test. The number
        ' column holds only numbers, so the OleDb stub types it Double and 01002 is stored as
        ' 1002.0. 音樂歌曲 becomes 3, 國語歌曲 1, 右聲道 2 and 女歌星 2. 字數 is 3 for the three characters of
        ' 甜蜜蜜, play count and favourite start at 0, the three remarks are empty, and @ ends the
        ' row.
        Assert.Equal(New Object() {1002.0, "甜蜜蜜", "鄧麗君", "莊奴", "印尼民謠", 3.0, 1.0, 3.0, 2.0, "MP3", 2.0, 0.0, 0.0, "", "", "", "@"}, manager.MDS.Tables(0).Rows(4).ItemArray)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFields()
        Dim song As SongInformation = OpenSongInformation()
        FillRequired(song, "2000", "甜蜜蜜")
        song.Singer_Type.Text = "女歌星"
        song.Clear_Button.PerformClick()
        Assert.All({song.Song_Number, song.Song_Name, song.Media_Type, song.Song_Type, song.Singer_Type}, Sub(field) Assert.Equal("", field.Text))
    End Sub

    <Fact>
    Public Sub CloseReturnsToTheManager()
        Dim song As SongInformation = OpenSongInformation()
        ' Closing the song form without adding disposes it and shows the hidden manager again.
        song.Close_Button.PerformClick()
        Assert.True(song.IsDisposed)
        Assert.True(Forms.SongManager.Visible)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedRowFromGridAndTable()
        Dim manager As SongManager = OpenSampleDatabase()
        ' Grid row 1 is 01003 in sheet order; SongNumbers reads MDS, so the test checks the table
        ' as well as the grid.
        manager.DataView.CurrentCell = manager.DataView.Rows(1).Cells(0)
        manager.DeleteSong_Button.PerformClick()
        Assert.Equal(3, manager.DataView.Rows.Count)
        Assert.Equal(New Object() {1001.0, 10001.0, 10002.0}, SongNumbers(manager))
    End Sub

    <Fact>
    Public Sub DeleteInASortedGridRemovesTheSelectedSong()
        Dim manager As SongManager = OpenSampleDatabase()
        ' Sorting by song name puts Yesterday (10001) first, ahead of the Chinese titles, so grid
        ' row 0 is table row 2. The delete has to follow the sort, because deleting by grid index
        ' would remove 01001 instead.
        manager.DataView.Sort(manager.DataView.Columns(1), ComponentModel.ListSortDirection.Ascending)
        manager.DataView.CurrentCell = manager.DataView.Rows(0).Cells(0)
        manager.DeleteSong_Button.PerformClick()
        Assert.Equal(New Object() {1001.0, 1003.0, 10002.0}, SongNumbers(manager))
    End Sub

    <Fact>
    Public Sub DeleteAndSaveDoNothingBeforeAFileIsOpened()
        ' No dialog is answered here, so neither button may show one while no file is open; both
        ' must return and leave the grid empty.
        Dim manager As SongManager = Forms.SongManager
        manager.Show()
        manager.DeleteSong_Button.PerformClick()
        manager.SaveSong_Button.PerformClick()
        Assert.Equal(0, manager.DataView.Rows.Count)
    End Sub

    <Fact>
    Public Sub SaveWritesTheSongListAsUnicodeText()
        Dim manager As SongManager = OpenSampleDatabase()
        Dim fileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        ' ChooseFile is armed before the click because the save dialog blocks inside PerformClick
        ' until the timer answers it.
        ChooseFile(fileName)
        manager.SaveSong_Button.PerformClick()
        Assert.Equal("文字檔(*.txt)|*.txt", manager.SaveDataBase.Filter)
        ' FF FE is the UTF-16 little-endian byte order mark that Encoding.Unicode writes.
        Assert.Equal(New Byte() {&HFF, &HFE}, File.ReadAllBytes(fileName).Take(2))
        ' Numbers are written zero-padded to five digits and codes as plain numbers. Fields are
        ' joined by semicolons, and only the header line ends in one. The list is wrapped in
        ' songlist tags.
        Assert.Equal({"<songlist>",
                      "#歌曲編號;歌曲名稱;歌星名稱;作詞者;作曲者;媒體分類;歌曲種類;字數;伴唱人聲;KTV歌曲種類;歌星分類;點播次數;我的最愛;備註一;備註二;備註三;結束;",
                      "01001;月亮代表我的心;鄧麗君;孫儀;翁清溪;1;1;7;1;DVD;2;0;0;;;;@",
                      "01003;吻別;張學友;何啟弘;殷文琦;1;1;2;1;DVD;1;0;0;;;;@",
                      "10001;Yesterday;The Beatles;Paul McCartney;Paul McCartney;1;7;0;2;VCD;3;0;0;;;;@",
                      "10002;愛拼才會贏;葉啟田;陳百潭;陳百潭;1;2;5;1;MP3;1;0;0;;;;@",
                      "</songlist>"}, File.ReadAllLines(fileName, Encoding.Unicode))
        File.Delete(fileName)
    End Sub

    <Fact>
    Public Sub SaveWritesTheSongsBackIntoTheWorkbook()
        Dim manager As SongManager = OpenSampleDatabase()
        manager.DataView.CurrentCell = manager.DataView.Rows(1).Cells(0)
        manager.DeleteSong_Button.PerformClick()
        Dim fileName As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        ChooseFile(fileName)
        manager.SaveSong_Button.PerformClick()
        ' Reopening the same workbook copy reads back what the save wrote into it through the
        ' Excel stub's ClearContents and Cells; the deleted 01003 must be gone.
        OpenDatabase(manager.OpenDataBase.FileName)
        Assert.Equal(New Object() {1001.0, 10001.0, 10002.0}, SongNumbers(manager))
        File.Delete(fileName)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndEndsTheProgram()
        Dim application As Global.歌曲管理程式.My.MyApplication = Global.歌曲管理程式.My.MyProject.Application
        Dim shutDown As Boolean
        ' My.MyProject.Application is one object for the whole test run, so the handler is removed
        ' after Run to keep it out of other tests' runs.
        Dim onShutdown As Microsoft.VisualBasic.ApplicationServices.ShutdownEventHandler = Sub() shutDown = True
        Dim manager As SongManager = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   manager = Forms.SongManager
                                   ' Close_Button is the 結束程式 button; closing the main form ends
                                   ' Run and raises Shutdown.
                                   manager.Close_Button.PerformClick()
                               End Sub
        AddHandler application.Shutdown, onShutdown
        timer.Start()
        application.Run(New String() {})
        RemoveHandler application.Shutdown, onShutdown
        Assert.True(manager.IsDisposed)
        Assert.True(shutDown)
    End Sub

    <Fact>
    Public Sub SheetInputDialogAnswersOkAndCancel()
        Dim dialog As SheetInputDialog = Forms.SheetInputDialog
        ' Each answer is scheduled before ShowDialog, which blocks until the timer clicks a
        ' button. The lambda ignores the form it is given and clicks on the same dialog, which is
        ' shown twice.
        AnswerNextDialog(Sub() dialog.OK_Button.PerformClick())
        Assert.Equal(DialogResult.OK, dialog.ShowDialog())
        AnswerNextDialog(Sub() dialog.Cancel_Button.PerformClick())
        Assert.Equal(DialogResult.Cancel, dialog.ShowDialog())
    End Sub

End Class
