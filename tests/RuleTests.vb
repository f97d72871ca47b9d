' The rules that adding a song rests on: required fields, song numbers of digits only and
' unique, the lowest free number for each machine type, and the song type codes.
Public Class RuleTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub AnEmptyRequiredFieldOrANumberWithLettersShowsAMessageAndAddsNothing()
        Dim song As SongInformation = OpenSongInformation()
        ' An empty song name, and then a number with a letter, each show one message. The table
        ' keeps its four sample rows, and the song form stays open.
        FillRequired(song, "2000", "")
        Assert.Equal(1, MessagesShownBy(AddressOf song.Writen_OK_Button.PerformClick))
        FillRequired(song, "A12", "甜蜜蜜")
        Assert.Equal(1, MessagesShownBy(AddressOf song.Writen_OK_Button.PerformClick))
        Assert.Equal(4, Forms.SongManager.MDS.Tables(0).Rows.Count)
        Assert.False(song.IsDisposed)
    End Sub

    <Fact>
    Public Sub ANumberAlreadyTakenShowsAMessageAndClearsTheNumber()
        Dim song As SongInformation = OpenSongInformation()
        ' 01003 is stored as 1003.0, yet the typed text with its leading zero still counts as
        ' taken; after the message, only the number field is cleared.
        FillRequired(song, "01003", "甜蜜蜜")
        Assert.Equal(1, MessagesShownBy(AddressOf song.Writen_OK_Button.PerformClick))
        Assert.Equal("", song.Song_Number.Text)
        Assert.Equal(4, Forms.SongManager.MDS.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub TheSongRequestMachineGetsTheLowestFreeFiveDigitNumber()
        Dim song As SongInformation = OpenSongInformation()
        ' 10001 and 10002 are taken, so 點歌機 gets 10003.
        song.machineType.Text = "點歌機"
        song.System_Default_Button.PerformClick()
        Assert.Equal("10003", song.Song_Number.Text)
    End Sub

    <Fact>
    Public Sub ASongTypeChosenFromItsListGivesItsCode()
        Dim song As SongInformation = OpenSongInformation()
        FillRequired(song, "2000", "Yesterday")
        ' Picking the list item gives code 7, whereas FillRequired's bare name gave 1 in the add
        ' test. 字數 is 0 for a Latin title, as for Yesterday in the sample.
        song.Song_Type.SelectedItem = "第七區  英語歌曲"
        song.Writen_OK_Button.PerformClick()
        Dim added As DataRow = Forms.SongManager.MDS.Tables(0).Rows(4)
        Assert.Equal(7.0, CDbl(added("歌曲種類")))
        Assert.Equal(0.0, CDbl(added("字數")))
    End Sub

End Class
