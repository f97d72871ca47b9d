''' <summary>
''' A Windows form for adding one song record to the first table of SongManager's data set. Load
''' fills the drop-down lists, and the OK handler depends on that, because it turns the chosen
''' Chinese labels into integer codes by their position in those lists. The OK handler then checks
''' the required fields, the digits-only song number and duplicates before it appends the row and
''' refreshes SongManager's binding source. The default-number button writes the first free number
''' into the number field, in a range picked by machine type.
''' </summary>
Public Class SongInformation

    Dim mNR As DataRow = SongManager.mDT.NewRow

    Private Sub Clear_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_Button.Click

        ' machineType is not cleared, so the next default number is drawn from the same range.
        Me.Media_Type.Text = ""
        Me.Song_Number.Text = ""
        Me.Song_Type.Text = ""
        Me.Song_Name.Text = ""
        Me.Singer_Type.Text = ""
        Me.Singer_Name.Text = ""
        Me.Song_Writting.Text = ""
        Me.Melody_Writting.Text = ""
        Me.VCD_Voice.Text = ""
        Me.KTV_Song_Type.Text = ""

    End Sub

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click

        ' Shows the manager window again before this form closes.
        SongManager.Show()

        Me.Close()

    End Sub

    Private Sub SongInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.machineType.Items.Add("公播機")
        Me.machineType.Items.Add("點歌機")

        ' Each list's order matches the integer codes in the OK handler: media types are 1 to 5
        ' and song zones are 1 to 9.
        Me.Media_Type.Items.Add("KTV")
        Me.Media_Type.Items.Add("影片欣賞")
        Me.Media_Type.Items.Add("音樂歌曲")
        Me.Media_Type.Items.Add("相片欣賞")
        Me.Media_Type.Items.Add("我的收藏")

        Me.Song_Type.Items.Add("第一區  國語歌曲")
        Me.Song_Type.Items.Add("第二區  台語歌曲")
        Me.Song_Type.Items.Add("第三區  客語歌曲")
        Me.Song_Type.Items.Add("第四區  粵語歌曲")
        Me.Song_Type.Items.Add("第五區  大陸歌曲")
        Me.Song_Type.Items.Add("第六區  日語歌曲")
        Me.Song_Type.Items.Add("第七區  英語歌曲")
        Me.Song_Type.Items.Add("第八區  童謠歌曲")
        Me.Song_Type.Items.Add("第九區  其他歌曲")

        Me.Singer_Type.Items.Add("男歌星")
        Me.Singer_Type.Items.Add("女歌星")
        Me.Singer_Type.Items.Add("團體")
        Me.Singer_Type.Items.Add("男女合唱")

        Me.VCD_Voice.Items.Add("左聲道")
        Me.VCD_Voice.Items.Add("右聲道")

        Me.KTV_Song_Type.Items.Add("DVD")
        Me.KTV_Song_Type.Items.Add("VCD")
        Me.KTV_Song_Type.Items.Add("MP3")
        Me.KTV_Song_Type.Items.Add("MIDI")

    End Sub

    Private Sub Writen_OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Writen_OK_Button.Click

        ' The row is built from the table's own schema, but it is added only if every check below
        ' passes.
        Dim nr As DataRow = SongManager.MDS.Tables(0).NewRow
        Dim Media_Type_Int As Integer
        Dim Song_Type_Int As Integer
        Dim Singer_Type_Int As Integer
        Dim VCD_Voice_Int As Integer

        ' Text that matches no label leaves the code at 0, the Integer default; the same holds for
        ' song, singer and voice types.
        If Me.Media_Type.Text = "KTV" Then
            Media_Type_Int = 1
        ElseIf Me.Media_Type.Text = "影片欣賞" Then
            Media_Type_Int = 2
        ElseIf Me.Media_Type.Text = "音樂歌曲" Then
            Media_Type_Int = 3
        ElseIf Me.Media_Type.Text = "相片欣賞" Then
            Media_Type_Int = 4
        ElseIf Me.Media_Type.Text = "我的收藏" Then
            Media_Type_Int = 5

        End If

        ' A chosen list item carries its zone prefix ("第七區  英語歌曲"); only the name after it counts.
        Dim Song_Type_Text As String = Me.Song_Type.Text
        ' For example, "第七區  英語歌曲" is cut after its last space to "英語歌曲". Text typed by hand is
        ' not in the list, so it is compared as it stands.
        If Me.Song_Type.Items.Contains(Song_Type_Text) Then Song_Type_Text = Song_Type_Text.Substring(Song_Type_Text.LastIndexOf(" ") + 1)

        If Song_Type_Text = "國語歌曲" Then
            Song_Type_Int = 1
        ElseIf Song_Type_Text = "台語歌曲" Then
            Song_Type_Int = 2
        ElseIf Song_Type_Text = "客語歌曲" Then
            Song_Type_Int = 3
        ElseIf Song_Type_Text = "粵語歌曲" Then
            Song_Type_Int = 4
        ElseIf Song_Type_Text = "大陸歌曲" Then
            Song_Type_Int = 5
        ElseIf Song_Type_Text = "日語歌曲" Then
            Song_Type_Int = 6
        ElseIf Song_Type_Text = "英語歌曲" Then
            Song_Type_Int = 7
        ElseIf Song_Type_Text = "童謠歌曲" Then
            Song_Type_Int = 8
        ElseIf Song_Type_Text = "其他歌曲" Then
            Song_Type_Int = 9

        End If

        Dim Word As Integer
        ' Word stores the song name's character count, so a four-character name gives 4. English
        ' songs always store 0.
        If Song_Type_Text = "英語歌曲" Then
            Word = 0
        Else
            Word = Len(Me.Song_Name.Text)
        End If

        If Me.Singer_Type.Text = "男歌星" Then
            Singer_Type_Int = 1
        ElseIf Me.Singer_Type.Text = "女歌星" Then
            Singer_Type_Int = 2
        ElseIf Me.Singer_Type.Text = "團體" Then
            Singer_Type_Int = 3
        ElseIf Me.Singer_Type.Text = "男女合唱" Then
            Singer_Type_Int = 4

        End If

        If Me.VCD_Voice.Text = "左聲道" Then
            VCD_Voice_Int = 1
        ElseIf Me.VCD_Voice.Text = "右聲道" Then
            VCD_Voice_Int = 2
        End If

        Dim nr_Check As DataRow()

        ' Only number, name, media type and song type are required; every other field may be
        ' empty.
        If Me.Song_Number.Text = "" Or Me.Song_Name.Text = "" Or Me.Media_Type.Text = "" Or Me.Song_Type.Text = "" Then
            MessageBox.Show("請檢查必填欄位是否有留空白。")

        ElseIf Me.Song_Number.Text Like "*[!0-9]*" Then
            MessageBox.Show("歌曲編號只能輸入數字，請重新輸入，或利用系統自行產生。")

        Else
            ' The number goes into the filter unquoted and is compared as a number, so the field
            ' holds digits only (checked above). For example, "01001" finds the row numbered 1001.
            nr_Check = SongManager.MDS.Tables(0).Select("歌曲編號=" + Me.Song_Number.Text)
            If nr_Check.Length > 0 Then
                MessageBox.Show("您輸入的歌曲編號" + Me.Song_Number.Text + "已存在，請重新輸入，或利用系統自行產生。")
                ' The taken number is cleared so the user can type another or ask for a default
                ' one.
                Me.Song_Number.Text = ""
            Else
                nr(0) = Me.Song_Number.Text
                nr(1) = Me.Song_Name.Text
                nr(2) = Me.Singer_Name.Text
                nr(3) = Me.Song_Writting.Text
                nr(4) = Me.Melody_Writting.Text
                nr(5) = Media_Type_Int
                nr(6) = Song_Type_Int
                nr(7) = Word
                nr(8) = VCD_Voice_Int
                nr(9) = Me.KTV_Song_Type.Text
                nr(10) = Singer_Type_Int
                ' Columns 11 to 16 always get these fixed starting values.
                nr(11) = 0
                nr(12) = 0
                nr(13) = ""
                nr(14) = ""
                nr(15) = ""
                nr(16) = "@"

                SongManager.MDS.Tables(0).Rows.Add(nr)
                ' Passing False tells bound controls that only the data changed, so they re-read
                ' the list and show the new row.
                SongManager.sBS.ResetBindings(False)

                Me.Close()

            End If
        End If

        ' This runs on every path. The manager is shown even when a check fails and this form
        ' stays open.
        SongManager.Show()

    End Sub

    Private Sub System_Default_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles System_Default_Button.Click

        Dim First_Number As Integer
        Dim Last_Number As Integer

        If Me.machineType.Text = "公播機" Then
            First_Number = 1001
            Last_Number = 9999
        ElseIf Me.machineType.Text = "點歌機" Then
            First_Number = 10001
            Last_Number = 99999
        End If

        ' Candidates are checked in ascending order, one table query each, and the first unused
        ' number is taken. If the whole range is in use, the field is left as it was.
        For i As Integer = First_Number To Last_Number
            Dim check_No As DataRow() = SongManager.MDS.Tables(0).Select("歌曲編號=" & i)
            If check_No.Length <= 0 Then
                Me.Song_Number.Text = i
                ' Four-digit numbers get a leading zero, so 1001 becomes "01001". Both ranges then
                ' show five digits, and the numeric filter still matches 1001.
                If Me.Song_Number.Text.Length < 5 Then
                    Me.Song_Number.Text = "0" & i
                End If
                Exit Sub
            End If
        Next

    End Sub
End Class
