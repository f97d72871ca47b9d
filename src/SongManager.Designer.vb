<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SongManager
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OFD_Button = New System.Windows.Forms.Button()
        Me.AddSong_Button = New System.Windows.Forms.Button()
        Me.DeleteSong_Button = New System.Windows.Forms.Button()
        Me.SaveSong_Button = New System.Windows.Forms.Button()
        Me.Close_Button = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.DataView = New System.Windows.Forms.DataGridView()
        Me.OpenDataBase = New System.Windows.Forms.OpenFileDialog()
        Me.SaveDataBase = New System.Windows.Forms.SaveFileDialog()
        Me.Modify_Button = New System.Windows.Forms.Button()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OFD_Button
        '
        Me.OFD_Button.Location = New System.Drawing.Point(13, 13)
        Me.OFD_Button.Name = "OFD_Button"
        Me.OFD_Button.Size = New System.Drawing.Size(100, 25)
        Me.OFD_Button.TabIndex = 0
        Me.OFD_Button.Text = "選擇歌曲資料庫"
        Me.OFD_Button.UseVisualStyleBackColor = True
        '
        'AddSong_Button
        '
        Me.AddSong_Button.Location = New System.Drawing.Point(119, 12)
        Me.AddSong_Button.Name = "AddSong_Button"
        Me.AddSong_Button.Size = New System.Drawing.Size(100, 25)
        Me.AddSong_Button.TabIndex = 1
        Me.AddSong_Button.Text = "新增歌曲"
        Me.AddSong_Button.UseVisualStyleBackColor = True
        '
        'DeleteSong_Button
        '
        Me.DeleteSong_Button.Location = New System.Drawing.Point(331, 12)
        Me.DeleteSong_Button.Name = "DeleteSong_Button"
        Me.DeleteSong_Button.Size = New System.Drawing.Size(100, 25)
        Me.DeleteSong_Button.TabIndex = 2
        Me.DeleteSong_Button.Text = "刪除歌曲"
        Me.DeleteSong_Button.UseVisualStyleBackColor = True
        '
        'SaveSong_Button
        '
        Me.SaveSong_Button.Location = New System.Drawing.Point(437, 12)
        Me.SaveSong_Button.Name = "SaveSong_Button"
        Me.SaveSong_Button.Size = New System.Drawing.Size(100, 25)
        Me.SaveSong_Button.TabIndex = 3
        Me.SaveSong_Button.Text = "儲存"
        Me.SaveSong_Button.UseVisualStyleBackColor = True
        '
        'Close_Button
        '
        Me.Close_Button.Location = New System.Drawing.Point(543, 12)
        Me.Close_Button.Name = "Close_Button"
        Me.Close_Button.Size = New System.Drawing.Size(100, 25)
        Me.Close_Button.TabIndex = 4
        Me.Close_Button.Text = "結束程式"
        Me.Close_Button.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 341)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(652, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'DataView
        '
        Me.DataView.AllowUserToAddRows = False
        Me.DataView.AllowUserToDeleteRows = False
        Me.DataView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataView.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataView.Location = New System.Drawing.Point(13, 44)
        Me.DataView.Name = "DataView"
        Me.DataView.RowTemplate.Height = 24
        Me.DataView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataView.Size = New System.Drawing.Size(630, 286)
        Me.DataView.TabIndex = 6
        '
        'OpenDataBase
        '
        Me.OpenDataBase.FileName = "開啟檔案..."
        Me.OpenDataBase.Title = "開啟..."
        '
        'SaveDataBase
        '
        '
        'Modify_Button
        '
        Me.Modify_Button.Location = New System.Drawing.Point(225, 12)
        Me.Modify_Button.Name = "Modify_Button"
        Me.Modify_Button.Size = New System.Drawing.Size(100, 25)
        Me.Modify_Button.TabIndex = 7
        Me.Modify_Button.Text = "修改資料"
        Me.Modify_Button.UseVisualStyleBackColor = True
        '
        'SongManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 363)
        Me.Controls.Add(Me.Modify_Button)
        Me.Controls.Add(Me.DataView)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Close_Button)
        Me.Controls.Add(Me.SaveSong_Button)
        Me.Controls.Add(Me.DeleteSong_Button)
        Me.Controls.Add(Me.AddSong_Button)
        Me.Controls.Add(Me.OFD_Button)
        Me.MaximizeBox = False
        Me.Name = "SongManager"
        Me.Text = "歌曲管理程式"
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OFD_Button As System.Windows.Forms.Button
    Friend WithEvents AddSong_Button As System.Windows.Forms.Button
    Friend WithEvents DeleteSong_Button As System.Windows.Forms.Button
    Friend WithEvents SaveSong_Button As System.Windows.Forms.Button
    Friend WithEvents Close_Button As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents DataView As System.Windows.Forms.DataGridView
    Friend WithEvents OpenDataBase As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveDataBase As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Modify_Button As System.Windows.Forms.Button

End Class
