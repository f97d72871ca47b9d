' Drives the program as a user would: opens the sample song database and answers the dialogs
' that Mono's Windows Forms shows as forms of their own.
Friend Module Helpers

    Friend ReadOnly Property Forms As Global.歌曲管理程式.My.MyProject.MyForms
        Get
            Return Global.歌曲管理程式.My.MyProject.Forms
        End Get
    End Property

    ' Runs answer on the next modal dialog, from a timer, while the code under test waits in it.
    Friend Sub AnswerNextDialog(ByVal answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    ' Types fileName into the next file dialog and clicks its Open or Save button.
    Friend Sub ChooseFile(ByVal fileName As String)
        AnswerNextDialog(Sub(dialog)
                             dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                             dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Open" OrElse button.Text = "Save").PerformClick()
                         End Sub)
    End Sub

    ' Opens a copy of the sample, as the save job writes into the workbook.
    Friend Function OpenSampleDatabase() As SongManager
        Dim copy As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "songs.xls"), copy)
        Return OpenDatabase(copy)
    End Function

    Friend Function OpenDatabase(ByVal fileName As String) As SongManager
        Dim manager As SongManager = Forms.SongManager
        manager.Show()
        ChooseFile(fileName)
        manager.OFD_Button.PerformClick()
        Return manager
    End Function

    Friend Function SongNumbers(ByVal manager As SongManager) As Object()
        Return manager.MDS.Tables(0).Rows.Cast(Of DataRow)().Select(Function(row) row(0)).ToArray()
    End Function

    Friend Function OpenSongInformation() As SongInformation
        OpenSampleDatabase().AddSong_Button.PerformClick()
        Return Forms.SongInformation
    End Function

    ' Fills the required fields; the song type is typed as its bare name.
    Friend Sub FillRequired(ByVal song As SongInformation, ByVal number As String, ByVal name As String)
        song.Song_Number.Text = number
        song.Song_Name.Text = name
        song.Media_Type.Text = "KTV"
        song.Song_Type.Text = "國語歌曲"
    End Sub

    ' 1 when the action shows a message box (which is then closed), else 0; only the first is answered.
    Friend Function MessagesShownBy(ByVal action As Action) As Integer
        Dim shown As Integer
        AnswerNextDialog(Sub(box)
                             shown += 1
                             box.Close()
                         End Sub)
        action()
        Return shown
    End Function

    ' Closes every form, so that My.Forms makes new ones for the next test.
    Friend Sub CloseAll()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        Forms.SongManager = Nothing
        Forms.SongInformation = Nothing
        Forms.SheetInputDialog = Nothing
    End Sub

End Module
