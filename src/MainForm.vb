''' <summary>
''' Shrinks image files into JPEG copies. Files come either from command-line arguments at startup
''' or from files dropped onto the form. Each file goes through convertFile, which scales it so its
''' longer side fits the chosen width, re-encodes it as JPEG at the track-bar quality, and writes it
''' to a path built by getRenamedName. Option state lives in the controls: several labels hold
''' settings as text, initForm reads them into the radio buttons and combo box, and the change
''' handlers write them back. Command-line runs exit right after converting, while drag-and-drop
''' runs report how many files succeeded.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' Preset widths in pixels; index n serves radioConvertSize(n+1), so radioConvertSize8 maps to
    ''' 640, the same value getConvertSize falls back to.
    ''' </summary>
    Dim convertSize As Integer() = {1920, 1680, 1600, 1440, 1280, 1024, 800, 640, 600, 480, 360}

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initForm()

        ' Element 0 is the program's own path, so the loop starts at 1 and treats each remaining
        ' argument as a file path.
        Dim cmds() As String = System.Environment.GetCommandLineArgs()

        If cmds.Length > 1 Then

            ' With arguments present the form works as a command-line tool: the End after the loop
            ' terminates the application, so the form never stays open and the success count is
            ' not shown.
            Dim number As Integer = 0
            For i As Integer = 1 To cmds.Length - 1
                If convertFile(cmds(i)) Then
                    number += 1
                End If
            Next

            End
        End If
    End Sub

    Private Sub initForm()
        labelScreenSize.Text = "このモニタの横幅は" & Screen.PrimaryScreen.Bounds.Width.ToString() & "サイズになります。"

        ' Called with Nothing arguments only to refresh the quality label from the track bar's
        ' starting value; the handler ignores its parameters.
        trackQuality_Scroll(Nothing, Nothing)

        ' The label holds the saved index as text, and CInt throws if that text is not numeric.
        ' Setting SelectedIndex raises SelectedIndexChanged, which writes the same value back.
        comboRenamePosition.SelectedIndex = CInt(labelRenamePosition.Text)

        ' Only "0" selects folder mode; any other text selects the prefix/suffix mode. Checking a
        ' radio fires its CheckedChanged handler, which enables the matching inputs.
        If labelSaveType.Text = "0" Then
            radioRename1.Checked = True
        Else
            radioRename2.Checked = True
        End If

        ' Values "1" to "11" pick the preset at that position, "12" picks the custom width, and
        ' anything else falls back to radioConvertSize8 (640).
        If labelConvertSize.Text = "1" Then
            radioConvertSize1.Checked = True
        ElseIf labelConvertSize.Text = "2" Then
            radioConvertSize2.Checked = True
        ElseIf labelConvertSize.Text = "3" Then
            radioConvertSize3.Checked = True
        ElseIf labelConvertSize.Text = "4" Then
            radioConvertSize4.Checked = True
        ElseIf labelConvertSize.Text = "5" Then
            radioConvertSize5.Checked = True
        ElseIf labelConvertSize.Text = "6" Then
            radioConvertSize6.Checked = True
        ElseIf labelConvertSize.Text = "7" Then
            radioConvertSize7.Checked = True
        ElseIf labelConvertSize.Text = "8" Then
            radioConvertSize8.Checked = True
        ElseIf labelConvertSize.Text = "9" Then
            radioConvertSize9.Checked = True
        ElseIf labelConvertSize.Text = "10" Then
            radioConvertSize10.Checked = True
        ElseIf labelConvertSize.Text = "11" Then
            radioConvertSize11.Checked = True
        ElseIf labelConvertSize.Text = "12" Then
            radioConvertSizeCustom.Checked = True
        Else
            radioConvertSize8.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the width for whichever size radio is checked. The custom text is parsed with
    ''' Integer.Parse, so non-numeric text throws, and convertFile's Catch turns that into an error
    ''' message for the file.
    ''' </summary>
    Private Function getConvertSize() As Integer
        If radioConvertSize1.Checked = True Then
            Return convertSize(0)
        ElseIf radioConvertSize2.Checked = True Then
            Return convertSize(1)
        ElseIf radioConvertSize3.Checked = True Then
            Return convertSize(2)
        ElseIf radioConvertSize4.Checked = True Then
            Return convertSize(3)
        ElseIf radioConvertSize5.Checked = True Then
            Return convertSize(4)
        ElseIf radioConvertSize6.Checked = True Then
            Return convertSize(5)
        ElseIf radioConvertSize7.Checked = True Then
            Return convertSize(6)
        ElseIf radioConvertSize8.Checked = True Then
            Return convertSize(7)
        ElseIf radioConvertSize9.Checked = True Then
            Return convertSize(8)
        ElseIf radioConvertSize10.Checked = True Then
            Return convertSize(9)
        ElseIf radioConvertSize11.Checked = True Then
            Return convertSize(10)
        ElseIf radioConvertSizeCustom.Checked = True Then
            Return Integer.Parse(textCustomSize.Text)
        Else
            ' Reached only when no radio is checked; 640 equals convertSize(7), the same width as
            ' initForm's default radio.
            Return 640
        End If
    End Function

    Private Function getConvertQuality() As Integer
        Return trackQuality.Value
    End Function

    ''' <summary>
    ''' Builds the output path, always with a .jpg extension. Only the part after the last dot is
    ''' removed, so archive.tar.png becomes archive.tar.
    ''' </summary>
    Private Function getRenamedName(ByVal path As String) As String
        Dim fi As New System.IO.FileInfo(path)
        Dim dir As String = fi.DirectoryName
        Dim name As String = fi.Name

        If name.LastIndexOf(".") <> -1 Then
            name = name.Substring(0, name.LastIndexOf("."))
        End If

        ' Folder mode puts the subfolder beside the source file: for C:\a\photo.png with folder
        ' text small, the result is C:\a\small\photo.jpg.
        If radioRename1.Checked = True Then
            'フォルダを作成して保存
            dir = System.IO.Path.Combine(dir, textRenameFolder.Text)
            If System.IO.Directory.Exists(dir) = False Then
                System.IO.Directory.CreateDirectory(dir)
            End If
            Return System.IO.Path.Combine(dir, name & ".jpg")
        Else
            'テキストを付加
            If comboRenamePosition.SelectedIndex = 1 Then
                ' Index 1 appends the text as a suffix (photo with _s gives photo_s.jpg); any
                ' other index, including -1, prefixes it.
                name = name & textRenameText.Text
            Else
                name = textRenameText.Text & name
            End If

            Return System.IO.Path.Combine(dir, name & ".jpg")
        End If
    End Function

    ''' <summary>
    ''' Converts one file and returns True only after the JPEG is saved. A missing file returns
    ''' False silently, while an unsupported extension or any exception shows a message box first.
    ''' </summary>
    Private Function convertFile(ByVal path As String) As Boolean
        If System.IO.File.Exists(path) = False Then
            Return False
        End If

        Dim fi As System.IO.FileInfo = New System.IO.FileInfo(path)
        ' The extension test is case-insensitive through ToLower.
        If fi.Extension.ToLower() = ".jpg" Or fi.Extension.ToLower() = ".jpeg" Or _
            fi.Extension.ToLower() = ".bmp" Or fi.Extension.ToLower() = ".gif" Or fi.Extension.ToLower() = ".png" Then
            Dim g As System.Drawing.Graphics = Nothing
            Dim img As System.Drawing.Image = Nothing
            Dim imgOut As System.Drawing.Bitmap = Nothing
            Try
                img = System.Drawing.Image.FromFile(fi.FullName)

                'そのままの大きさを保持
                Dim gazouW As Integer = img.Width
                Dim gazouH As Integer = img.Height

                '縮小後のサイズを保持
                Dim resizeSize As Integer = getConvertSize()
                ' Scales so the longer side fits resizeSize, keeping the aspect ratio and never
                ' enlarging. The / operator divides as Double, so 4000x3000 at 800 gives height
                ' Floor(0.75*800) = 600 and width 800. A square image takes the Else branch, so
                ' both sides become resizeSize when larger.
                If gazouW > gazouH Then
                    'Width基準
                    If gazouW > resizeSize Then
                        gazouH = CInt(Math.Floor((gazouH / gazouW) * resizeSize))
                        gazouW = resizeSize
                    End If
                Else
                    If gazouH > resizeSize Then
                        gazouW = CInt(Math.Floor((gazouW / gazouH) * resizeSize))
                        gazouH = resizeSize
                    End If
                End If

                'Graphicsオブジェクトの作成
                imgOut = New System.Drawing.Bitmap( _
                    gazouW, gazouH)
                ' Drawing the source into a new bitmap of the target size is what performs the
                ' scaling.
                g = System.Drawing.Graphics.FromImage(imgOut)

                'G.DrawImageは.NetFx2.0
                g.DrawImage(img, New Rectangle(0, 0, gazouW, gazouH))

                'JPEGの画質を設定する
                'ImageCodecInfoを取得
                Dim objImageCodecInfo As System.Drawing.Imaging.ImageCodecInfo = _
                    GetEncoderInfo("image/jpeg")
                'EncoderParametersオブジェクトを作成
                Dim objEncoderParameters As _
                    System.Drawing.Imaging.EncoderParameters
                objEncoderParameters = New _
                    System.Drawing.Imaging.EncoderParameters(1)
                'EncoderParameterオブジェクトを作成
                Dim objEncoderParam As System.Drawing.Imaging.EncoderParameter
                ' The quality comes from the track bar and is passed as Long for the Quality
                ' encoder parameter.
                objEncoderParam = New System.Drawing.Imaging.EncoderParameter( _
                    System.Drawing.Imaging.Encoder.Quality, CLng(getConvertQuality()))
                'EncoderParametersにセット
                objEncoderParameters.Param(0) = objEncoderParam

                ' The path is computed only here, so in folder mode the subfolder is created after
                ' decoding and scaling have succeeded. The output is JPEG whatever the source
                ' format.
                imgOut.Save(getRenamedName(path), objImageCodecInfo, objEncoderParameters)

            Catch ex As Exception
                MessageBox.Show("画像変換時にエラーが発生しました。" & vbCrLf & path, "エラー", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                ' Released on failure too, so that the source file is not held open.
                If g IsNot Nothing Then g.Dispose()
                If imgOut IsNot Nothing Then imgOut.Dispose()
                If img IsNot Nothing Then img.Dispose()
            End Try
        Else
            MessageBox.Show("非対応のファイルフォーマットです。" & vbCrLf & path, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    Private Sub MainForm_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' Only file drops reach here, because DragEnter sets the effect to None for other data.
        Dim fileNames As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())

        Dim number As Integer = 0
        For Each fileName As String In fileNames
            If convertFile(fileName) Then
                number += 1
            End If
        Next

        ' The count includes only files for which convertFile returned True.
        MessageBox.Show(number.ToString() & "枚の画像を変換しました。", "変換完了")
    End Sub

    ''' <summary>
    ''' Searches the installed GDI+ encoders in order for an exact MIME type match and returns
    ''' Nothing when none matches. If an exception occurs, the application ends via End after the
    ''' message.
    ''' </summary>
    Public Function GetEncoderInfo(ByVal mimeType As String) As System.Drawing.Imaging.ImageCodecInfo
        Try
            Dim j As Integer
            Dim encoders As System.Drawing.Imaging.ImageCodecInfo()
            encoders = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
            For j = 0 To encoders.Length - 1
                If encoders(j).MimeType = mimeType Then
                    Return encoders(j)
                End If
            Next j
            Return Nothing
        Catch ex As Exception
            MessageBox.Show("JPEGエンコーダの検索中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try
        Return Nothing
    End Function

    Private Sub MainForm_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Bands are 100, 80-99, 60-79, 30-59 and below 30; a value of 75 shows the 60-79 wording with
    ''' level 75.
    ''' </summary>
    Private Sub trackQuality_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackQuality.Scroll
        If trackQuality.Value = 100 Then
            labelOutputQuality.Text = "最高画質で保存（レベル100）"
        ElseIf trackQuality.Value >= 80 Then
            labelOutputQuality.Text = "高画質で保存（レベル" & trackQuality.Value.ToString() & "）"
        ElseIf trackQuality.Value >= 60 Then
            labelOutputQuality.Text = "やや高画質で保存（レベル" & trackQuality.Value.ToString() & "）"
        ElseIf trackQuality.Value >= 30 Then
            labelOutputQuality.Text = "中画質で保存（レベル" & trackQuality.Value.ToString() & "）"
        Else
            labelOutputQuality.Text = "低画質で保存（レベル" & trackQuality.Value.ToString() & "）"
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being cleared, so only the newly checked one
    ''' writes the setting.
    ''' </summary>
    Private Sub radioRename2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioRename2.CheckedChanged
        If radioRename2.Checked = True Then
            labelSaveType.Text = "1"
            ' Only the prefix/suffix inputs stay enabled in this mode.
            textRenameFolder.Enabled = False
            textRenameText.Enabled = True
            comboRenamePosition.Enabled = True
        End If
    End Sub

    Private Sub radioRename1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioRename1.CheckedChanged
        If radioRename1.Checked = True Then
            ' Stores "0", the value initForm reads back as folder mode, and enables only the
            ' folder name input.
            labelSaveType.Text = "0"
            textRenameText.Enabled = False
            comboRenamePosition.Enabled = False
            textRenameFolder.Enabled = True
        End If
    End Sub

    Private Sub radioConvertSizeCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioConvertSizeCustom.CheckedChanged
        ' Runs on both check and uncheck, so the text box is usable only while the custom size is
        ' chosen.
        If radioConvertSizeCustom.Checked = True Then
            textCustomSize.Enabled = True
        Else
            textCustomSize.Enabled = False
        End If
    End Sub

    Private Sub comboRenamePosition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboRenamePosition.SelectedIndexChanged
        labelRenamePosition.Text = CStr(comboRenamePosition.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Shared by all size radios; only the newly checked one writes its Tag, which initForm later
    ''' compares against "1" to "12".
    ''' </summary>
    Private Sub radioConvertSizes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioConvertSize1.CheckedChanged, radioConvertSize2.CheckedChanged, radioConvertSize3.CheckedChanged, radioConvertSize4.CheckedChanged, radioConvertSize5.CheckedChanged, radioConvertSize6.CheckedChanged, radioConvertSize7.CheckedChanged, radioConvertSize8.CheckedChanged, radioConvertSize9.CheckedChanged, radioConvertSize10.CheckedChanged, radioConvertSize11.CheckedChanged, radioConvertSizeCustom.CheckedChanged
        Dim rb As RadioButton = CType(sender, RadioButton)
        If rb.Checked Then
            labelConvertSize.Text = CStr(rb.Tag)
        End If
    End Sub
End Class
