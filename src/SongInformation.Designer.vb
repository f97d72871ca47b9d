<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SongInformation
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.System_Default_Button = New System.Windows.Forms.Button
        Me.Song_Type = New System.Windows.Forms.ComboBox
        Me.Song_Name = New System.Windows.Forms.TextBox
        Me.Song_Number = New System.Windows.Forms.TextBox
        Me.Media_Type = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Singer_Type = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Singer_Name = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.KTV_Song_Type = New System.Windows.Forms.ComboBox
        Me.VCD_Voice = New System.Windows.Forms.ComboBox
        Me.Melody_Writting = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Song_Writting = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Writen_OK_Button = New System.Windows.Forms.Button
        Me.Clear_Button = New System.Windows.Forms.Button
        Me.Close_Button = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.machineType = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.machineType)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.System_Default_Button)
        Me.GroupBox1.Controls.Add(Me.Song_Type)
        Me.GroupBox1.Controls.Add(Me.Song_Name)
        Me.GroupBox1.Controls.Add(Me.Song_Number)
        Me.GroupBox1.Controls.Add(Me.Media_Type)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(371, 192)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "必填項目"
        '
        'System_Default_Button
        '
        Me.System_Default_Button.Location = New System.Drawing.Point(276, 90)
        Me.System_Default_Button.Name = "System_Default_Button"
        Me.System_Default_Button.Size = New System.Drawing.Size(75, 23)
        Me.System_Default_Button.TabIndex = 16
        Me.System_Default_Button.Text = "系統自訂"
        Me.System_Default_Button.UseVisualStyleBackColor = True
        '
        'Song_Type
        '
        Me.Song_Type.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Song_Type.FormattingEnabled = True
        Me.Song_Type.Location = New System.Drawing.Point(94, 151)
        Me.Song_Type.Name = "Song_Type"
        Me.Song_Type.Size = New System.Drawing.Size(176, 26)
        Me.Song_Type.TabIndex = 11
        '
        'Song_Name
        '
        Me.Song_Name.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Song_Name.Location = New System.Drawing.Point(94, 119)
        Me.Song_Name.Name = "Song_Name"
        Me.Song_Name.Size = New System.Drawing.Size(176, 26)
        Me.Song_Name.TabIndex = 10
        '
        'Song_Number
        '
        Me.Song_Number.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Song_Number.Location = New System.Drawing.Point(94, 87)
        Me.Song_Number.Name = "Song_Number"
        Me.Song_Number.Size = New System.Drawing.Size(176, 26)
        Me.Song_Number.TabIndex = 3
        '
        'Media_Type
        '
        Me.Media_Type.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Media_Type.FormattingEnabled = True
        Me.Media_Type.Location = New System.Drawing.Point(94, 55)
        Me.Media_Type.Name = "Media_Type"
        Me.Media_Type.Size = New System.Drawing.Size(176, 26)
        Me.Media_Type.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 18)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "媒體分類："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 18)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "歌曲種類："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "歌曲名稱："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "歌曲編號："
        '
        'Singer_Type
        '
        Me.Singer_Type.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Singer_Type.FormattingEnabled = True
        Me.Singer_Type.Location = New System.Drawing.Point(86, 15)
        Me.Singer_Type.Name = "Singer_Type"
        Me.Singer_Type.Size = New System.Drawing.Size(176, 26)
        Me.Singer_Type.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "歌星分類："
        '
        'Singer_Name
        '
        Me.Singer_Name.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Singer_Name.Location = New System.Drawing.Point(95, 47)
        Me.Singer_Name.Name = "Singer_Name"
        Me.Singer_Name.Size = New System.Drawing.Size(166, 26)
        Me.Singer_Name.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 18)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "歌星名稱："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Singer_Type)
        Me.GroupBox2.Controls.Add(Me.Singer_Name)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.KTV_Song_Type)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.VCD_Voice)
        Me.GroupBox2.Controls.Add(Me.Melody_Writting)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Song_Writting)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 210)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(267, 213)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "選填項目(可保留不填)"
        '
        'KTV_Song_Type
        '
        Me.KTV_Song_Type.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KTV_Song_Type.FormattingEnabled = True
        Me.KTV_Song_Type.Location = New System.Drawing.Point(122, 175)
        Me.KTV_Song_Type.Name = "KTV_Song_Type"
        Me.KTV_Song_Type.Size = New System.Drawing.Size(139, 26)
        Me.KTV_Song_Type.TabIndex = 19
        '
        'VCD_Voice
        '
        Me.VCD_Voice.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VCD_Voice.FormattingEnabled = True
        Me.VCD_Voice.Location = New System.Drawing.Point(96, 143)
        Me.VCD_Voice.Name = "VCD_Voice"
        Me.VCD_Voice.Size = New System.Drawing.Size(165, 26)
        Me.VCD_Voice.TabIndex = 18
        '
        'Melody_Writting
        '
        Me.Melody_Writting.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Melody_Writting.Location = New System.Drawing.Point(86, 111)
        Me.Melody_Writting.Name = "Melody_Writting"
        Me.Melody_Writting.Size = New System.Drawing.Size(175, 26)
        Me.Melody_Writting.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 178)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 18)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "KTV歌曲種類："
        '
        'Song_Writting
        '
        Me.Song_Writting.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Song_Writting.Location = New System.Drawing.Point(85, 79)
        Me.Song_Writting.Name = "Song_Writting"
        Me.Song_Writting.Size = New System.Drawing.Size(176, 26)
        Me.Song_Writting.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 18)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "伴唱人聲："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "作曲者："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "作詞者："
        '
        'Writen_OK_Button
        '
        Me.Writen_OK_Button.Location = New System.Drawing.Point(295, 310)
        Me.Writen_OK_Button.Name = "Writen_OK_Button"
        Me.Writen_OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.Writen_OK_Button.TabIndex = 2
        Me.Writen_OK_Button.Text = "輸入完成"
        Me.Writen_OK_Button.UseVisualStyleBackColor = True
        '
        'Clear_Button
        '
        Me.Clear_Button.Location = New System.Drawing.Point(295, 263)
        Me.Clear_Button.Name = "Clear_Button"
        Me.Clear_Button.Size = New System.Drawing.Size(75, 23)
        Me.Clear_Button.TabIndex = 3
        Me.Clear_Button.Text = "清除內容"
        Me.Clear_Button.UseVisualStyleBackColor = True
        '
        'Close_Button
        '
        Me.Close_Button.Location = New System.Drawing.Point(295, 356)
        Me.Close_Button.Name = "Close_Button"
        Me.Close_Button.Size = New System.Drawing.Size(75, 23)
        Me.Close_Button.TabIndex = 4
        Me.Close_Button.Text = "關閉"
        Me.Close_Button.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 18)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "機種類型："
        '
        'machineType
        '
        Me.machineType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.machineType.FormattingEnabled = True
        Me.machineType.Location = New System.Drawing.Point(94, 21)
        Me.machineType.Name = "machineType"
        Me.machineType.Size = New System.Drawing.Size(176, 26)
        Me.machineType.TabIndex = 18
        '
        'SongInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 435)
        Me.Controls.Add(Me.Close_Button)
        Me.Controls.Add(Me.Clear_Button)
        Me.Controls.Add(Me.Writen_OK_Button)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "SongInformation"
        Me.Text = "歌曲資訊"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Writen_OK_Button As System.Windows.Forms.Button
    Friend WithEvents Melody_Writting As System.Windows.Forms.TextBox
    Friend WithEvents Song_Writting As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Singer_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Song_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Song_Name As System.Windows.Forms.TextBox
    Friend WithEvents Song_Number As System.Windows.Forms.TextBox
    Friend WithEvents Media_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Singer_Name As System.Windows.Forms.TextBox
    Friend WithEvents Clear_Button As System.Windows.Forms.Button
    Friend WithEvents System_Default_Button As System.Windows.Forms.Button
    Friend WithEvents Close_Button As System.Windows.Forms.Button
    Friend WithEvents KTV_Song_Type As System.Windows.Forms.ComboBox
    Friend WithEvents VCD_Voice As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents machineType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
