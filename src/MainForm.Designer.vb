<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radioConvertSizeCustom = New System.Windows.Forms.RadioButton
        Me.radioConvertSize11 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize10 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize4 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize9 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize3 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize8 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize7 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize2 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize6 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize1 = New System.Windows.Forms.RadioButton
        Me.radioConvertSize5 = New System.Windows.Forms.RadioButton
        Me.labelScreenSize = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.comboRenamePosition = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.labelOutputQuality = New System.Windows.Forms.Label
        Me.radioRename1 = New System.Windows.Forms.RadioButton
        Me.radioRename2 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.labelSaveType = New System.Windows.Forms.Label
        Me.labelRenamePosition = New System.Windows.Forms.Label
        Me.textRenameFolder = New System.Windows.Forms.TextBox
        Me.textRenameText = New System.Windows.Forms.TextBox
        Me.trackQuality = New System.Windows.Forms.TrackBar
        Me.labelConvertSize = New System.Windows.Forms.Label
        Me.textCustomSize = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.trackQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labelConvertSize)
        Me.GroupBox1.Controls.Add(Me.textCustomSize)
        Me.GroupBox1.Controls.Add(Me.radioConvertSizeCustom)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize11)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize10)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize4)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize9)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize3)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize8)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize7)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize2)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize6)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize1)
        Me.GroupBox1.Controls.Add(Me.radioConvertSize5)
        Me.GroupBox1.Controls.Add(Me.labelScreenSize)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(261, 130)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "変換後の画像サイズの設定"
        '
        'radioConvertSizeCustom
        '
        Me.radioConvertSizeCustom.AutoSize = True
        Me.radioConvertSizeCustom.Location = New System.Drawing.Point(171, 84)
        Me.radioConvertSizeCustom.Name = "radioConvertSizeCustom"
        Me.radioConvertSizeCustom.Size = New System.Drawing.Size(14, 13)
        Me.radioConvertSizeCustom.TabIndex = 11
        Me.radioConvertSizeCustom.Tag = "12"
        Me.radioConvertSizeCustom.UseVisualStyleBackColor = True
        '
        'radioConvertSize11
        '
        Me.radioConvertSize11.AutoSize = True
        Me.radioConvertSize11.Location = New System.Drawing.Point(171, 62)
        Me.radioConvertSize11.Name = "radioConvertSize11"
        Me.radioConvertSize11.Size = New System.Drawing.Size(70, 16)
        Me.radioConvertSize11.TabIndex = 10
        Me.radioConvertSize11.Tag = "11"
        Me.radioConvertSize11.Text = "360サイズ"
        Me.radioConvertSize11.UseVisualStyleBackColor = True
        '
        'radioConvertSize10
        '
        Me.radioConvertSize10.AutoSize = True
        Me.radioConvertSize10.Location = New System.Drawing.Point(171, 40)
        Me.radioConvertSize10.Name = "radioConvertSize10"
        Me.radioConvertSize10.Size = New System.Drawing.Size(70, 16)
        Me.radioConvertSize10.TabIndex = 9
        Me.radioConvertSize10.Tag = "10"
        Me.radioConvertSize10.Text = "480サイズ"
        Me.radioConvertSize10.UseVisualStyleBackColor = True
        '
        'radioConvertSize4
        '
        Me.radioConvertSize4.AutoSize = True
        Me.radioConvertSize4.Location = New System.Drawing.Point(12, 84)
        Me.radioConvertSize4.Name = "radioConvertSize4"
        Me.radioConvertSize4.Size = New System.Drawing.Size(76, 16)
        Me.radioConvertSize4.TabIndex = 3
        Me.radioConvertSize4.Tag = "4"
        Me.radioConvertSize4.Text = "1440サイズ"
        Me.radioConvertSize4.UseVisualStyleBackColor = True
        '
        'radioConvertSize9
        '
        Me.radioConvertSize9.AutoSize = True
        Me.radioConvertSize9.Location = New System.Drawing.Point(171, 18)
        Me.radioConvertSize9.Name = "radioConvertSize9"
        Me.radioConvertSize9.Size = New System.Drawing.Size(70, 16)
        Me.radioConvertSize9.TabIndex = 8
        Me.radioConvertSize9.Tag = "9"
        Me.radioConvertSize9.Text = "600サイズ"
        Me.radioConvertSize9.UseVisualStyleBackColor = True
        '
        'radioConvertSize3
        '
        Me.radioConvertSize3.AutoSize = True
        Me.radioConvertSize3.Location = New System.Drawing.Point(12, 62)
        Me.radioConvertSize3.Name = "radioConvertSize3"
        Me.radioConvertSize3.Size = New System.Drawing.Size(76, 16)
        Me.radioConvertSize3.TabIndex = 2
        Me.radioConvertSize3.Tag = "3"
        Me.radioConvertSize3.Text = "1600サイズ"
        Me.radioConvertSize3.UseVisualStyleBackColor = True
        '
        'radioConvertSize8
        '
        Me.radioConvertSize8.AutoSize = True
        Me.radioConvertSize8.Checked = True
        Me.radioConvertSize8.Location = New System.Drawing.Point(92, 84)
        Me.radioConvertSize8.Name = "radioConvertSize8"
        Me.radioConvertSize8.Size = New System.Drawing.Size(70, 16)
        Me.radioConvertSize8.TabIndex = 7
        Me.radioConvertSize8.TabStop = True
        Me.radioConvertSize8.Tag = "8"
        Me.radioConvertSize8.Text = "640サイズ"
        Me.radioConvertSize8.UseVisualStyleBackColor = True
        '
        'radioConvertSize7
        '
        Me.radioConvertSize7.AutoSize = True
        Me.radioConvertSize7.Location = New System.Drawing.Point(92, 62)
        Me.radioConvertSize7.Name = "radioConvertSize7"
        Me.radioConvertSize7.Size = New System.Drawing.Size(70, 16)
        Me.radioConvertSize7.TabIndex = 6
        Me.radioConvertSize7.Tag = "7"
        Me.radioConvertSize7.Text = "800サイズ"
        Me.radioConvertSize7.UseVisualStyleBackColor = True
        '
        'radioConvertSize2
        '
        Me.radioConvertSize2.AutoSize = True
        Me.radioConvertSize2.Location = New System.Drawing.Point(12, 40)
        Me.radioConvertSize2.Name = "radioConvertSize2"
        Me.radioConvertSize2.Size = New System.Drawing.Size(76, 16)
        Me.radioConvertSize2.TabIndex = 1
        Me.radioConvertSize2.Tag = "2"
        Me.radioConvertSize2.Text = "1680サイズ"
        Me.radioConvertSize2.UseVisualStyleBackColor = True
        '
        'radioConvertSize6
        '
        Me.radioConvertSize6.AutoSize = True
        Me.radioConvertSize6.Location = New System.Drawing.Point(92, 40)
        Me.radioConvertSize6.Name = "radioConvertSize6"
        Me.radioConvertSize6.Size = New System.Drawing.Size(76, 16)
        Me.radioConvertSize6.TabIndex = 5
        Me.radioConvertSize6.Tag = "6"
        Me.radioConvertSize6.Text = "1024サイズ"
        Me.radioConvertSize6.UseVisualStyleBackColor = True
        '
        'radioConvertSize1
        '
        Me.radioConvertSize1.AutoSize = True
        Me.radioConvertSize1.Location = New System.Drawing.Point(12, 18)
        Me.radioConvertSize1.Name = "radioConvertSize1"
        Me.radioConvertSize1.Size = New System.Drawing.Size(76, 16)
        Me.radioConvertSize1.TabIndex = 0
        Me.radioConvertSize1.Tag = "1"
        Me.radioConvertSize1.Text = "1920サイズ"
        Me.radioConvertSize1.UseVisualStyleBackColor = True
        '
        'radioConvertSize5
        '
        Me.radioConvertSize5.AutoSize = True
        Me.radioConvertSize5.Location = New System.Drawing.Point(92, 18)
        Me.radioConvertSize5.Name = "radioConvertSize5"
        Me.radioConvertSize5.Size = New System.Drawing.Size(76, 16)
        Me.radioConvertSize5.TabIndex = 4
        Me.radioConvertSize5.Tag = "5"
        Me.radioConvertSize5.Text = "1280サイズ"
        Me.radioConvertSize5.UseVisualStyleBackColor = True
        '
        'labelScreenSize
        '
        Me.labelScreenSize.AutoSize = True
        Me.labelScreenSize.Location = New System.Drawing.Point(12, 107)
        Me.labelScreenSize.Name = "labelScreenSize"
        Me.labelScreenSize.Size = New System.Drawing.Size(71, 12)
        Me.labelScreenSize.TabIndex = 0
        Me.labelScreenSize.Text = "※このモニタは"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.labelSaveType)
        Me.GroupBox2.Controls.Add(Me.labelRenamePosition)
        Me.GroupBox2.Controls.Add(Me.textRenameFolder)
        Me.GroupBox2.Controls.Add(Me.textRenameText)
        Me.GroupBox2.Controls.Add(Me.comboRenamePosition)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.labelOutputQuality)
        Me.GroupBox2.Controls.Add(Me.radioRename1)
        Me.GroupBox2.Controls.Add(Me.radioRename2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.trackQuality)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 151)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 172)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "保存の設定"
        '
        'comboRenamePosition
        '
        Me.comboRenamePosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboRenamePosition.Enabled = False
        Me.comboRenamePosition.FormattingEnabled = True
        Me.comboRenamePosition.Items.AddRange(New Object() {"先頭に", "後方に"})
        Me.comboRenamePosition.Location = New System.Drawing.Point(149, 120)
        Me.comboRenamePosition.Name = "comboRenamePosition"
        Me.comboRenamePosition.Size = New System.Drawing.Size(60, 20)
        Me.comboRenamePosition.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "保存先"
        '
        'labelOutputQuality
        '
        Me.labelOutputQuality.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelOutputQuality.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labelOutputQuality.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.labelOutputQuality.Location = New System.Drawing.Point(84, 41)
        Me.labelOutputQuality.Name = "labelOutputQuality"
        Me.labelOutputQuality.Size = New System.Drawing.Size(157, 17)
        Me.labelOutputQuality.TabIndex = 0
        Me.labelOutputQuality.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radioRename1
        '
        Me.radioRename1.AutoSize = True
        Me.radioRename1.Checked = True
        Me.radioRename1.Location = New System.Drawing.Point(69, 73)
        Me.radioRename1.Name = "radioRename1"
        Me.radioRename1.Size = New System.Drawing.Size(133, 16)
        Me.radioRename1.TabIndex = 1
        Me.radioRename1.TabStop = True
        Me.radioRename1.Text = "フォルダを作成して保存"
        Me.radioRename1.UseVisualStyleBackColor = True
        '
        'radioRename2
        '
        Me.radioRename2.AutoSize = True
        Me.radioRename2.Location = New System.Drawing.Point(69, 122)
        Me.radioRename2.Name = "radioRename2"
        Me.radioRename2.Size = New System.Drawing.Size(79, 16)
        Me.radioRename2.TabIndex = 3
        Me.radioRename2.TabStop = True
        Me.radioRename2.Text = "ファイル名の"
        Me.radioRename2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(184, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "の中に保存"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(178, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "をつけて保存"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "画質レベル"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 329)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(258, 75)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ここに変換したい画像ファイルをドラッグ＆ドロップ"
        '
        'labelSaveType
        '
        Me.labelSaveType.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "saveNameType", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.labelSaveType.Location = New System.Drawing.Point(208, 75)
        Me.labelSaveType.Name = "labelSaveType"
        Me.labelSaveType.Size = New System.Drawing.Size(0, 0)
        Me.labelSaveType.TabIndex = 5
        Me.labelSaveType.Text = My.MySettings.Default.saveNameType
        '
        'labelRenamePosition
        '
        Me.labelRenamePosition.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "saveNamePosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.labelRenamePosition.Location = New System.Drawing.Point(215, 128)
        Me.labelRenamePosition.Name = "labelRenamePosition"
        Me.labelRenamePosition.Size = New System.Drawing.Size(0, 0)
        Me.labelRenamePosition.TabIndex = 5
        Me.labelRenamePosition.Text = My.MySettings.Default.saveNamePosition
        '
        'textRenameFolder
        '
        Me.textRenameFolder.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "saveDirectory", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.textRenameFolder.Location = New System.Drawing.Point(84, 95)
        Me.textRenameFolder.Name = "textRenameFolder"
        Me.textRenameFolder.Size = New System.Drawing.Size(94, 19)
        Me.textRenameFolder.TabIndex = 2
        Me.textRenameFolder.Text = My.MySettings.Default.saveDirectory
        '
        'textRenameText
        '
        Me.textRenameText.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "saveName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.textRenameText.Enabled = False
        Me.textRenameText.Location = New System.Drawing.Point(85, 144)
        Me.textRenameText.Name = "textRenameText"
        Me.textRenameText.Size = New System.Drawing.Size(87, 19)
        Me.textRenameText.TabIndex = 5
        Me.textRenameText.Text = My.MySettings.Default.saveName
        '
        'trackQuality
        '
        Me.trackQuality.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "outputQuality", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.trackQuality.Location = New System.Drawing.Point(69, 15)
        Me.trackQuality.Maximum = 100
        Me.trackQuality.Minimum = 1
        Me.trackQuality.Name = "trackQuality"
        Me.trackQuality.Size = New System.Drawing.Size(186, 45)
        Me.trackQuality.TabIndex = 0
        Me.trackQuality.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trackQuality.Value = My.MySettings.Default.outputQuality
        '
        'labelConvertSize
        '
        Me.labelConvertSize.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "convertSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.labelConvertSize.Location = New System.Drawing.Point(244, 115)
        Me.labelConvertSize.Name = "labelConvertSize"
        Me.labelConvertSize.Size = New System.Drawing.Size(0, 0)
        Me.labelConvertSize.TabIndex = 5
        Me.labelConvertSize.Text = My.MySettings.Default.convertSize
        '
        'textCustomSize
        '
        Me.textCustomSize.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "customSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.textCustomSize.Enabled = False
        Me.textCustomSize.Location = New System.Drawing.Point(188, 81)
        Me.textCustomSize.Name = "textCustomSize"
        Me.textCustomSize.Size = New System.Drawing.Size(56, 19)
        Me.textCustomSize.TabIndex = 12
        Me.textCustomSize.Text = My.MySettings.Default.customSize
        '
        'MainForm
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(287, 416)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.Text = "＠簡単縮小1.0"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.trackQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents textCustomSize As System.Windows.Forms.TextBox
    Friend WithEvents radioConvertSizeCustom As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize11 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize10 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize9 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize7 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize6 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize5 As System.Windows.Forms.RadioButton
    Friend WithEvents labelScreenSize As System.Windows.Forms.Label
    Friend WithEvents radioConvertSize4 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize1 As System.Windows.Forms.RadioButton
    Friend WithEvents radioConvertSize8 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents trackQuality As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textRenameText As System.Windows.Forms.TextBox
    Friend WithEvents comboRenamePosition As System.Windows.Forms.ComboBox
    Friend WithEvents radioRename1 As System.Windows.Forms.RadioButton
    Friend WithEvents radioRename2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textRenameFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents labelOutputQuality As System.Windows.Forms.Label
    Friend WithEvents labelRenamePosition As System.Windows.Forms.Label
    Friend WithEvents labelSaveType As System.Windows.Forms.Label
    Friend WithEvents labelConvertSize As System.Windows.Forms.Label

End Class
