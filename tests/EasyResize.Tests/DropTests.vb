''' <summary>
''' Drops files on a MainForm in a child process, through Host.Run, and checks the message texts and
''' the converted files. Each check method must be Public Shared so that the child can find it by
''' name and call it.
''' </summary>
Public Class DropTests
    <Fact>
    Public Sub DroppedImagesGoIntoTheFolderAndAreCounted()
        Host.Run(AddressOf DropIntoFolder, Host.NewDir())
    End Sub

    Public Shared Sub DropIntoFolder(form As MainForm, dir As String)
        Dim notes As String = Path.Combine(dir, "notes.txt")
        File.WriteAllText(notes, "not an image")

        ' The text file is rejected with its path in the message, and the final count includes
        ' only the two converted images. The GIF is accepted.
        Dim texts As List(Of String) = Host.Drop(form, Host.MakeImage(dir, "a.png", 1600, 1200), notes, Host.MakeImage(dir, "b.gif", 300, 900))

        Assert.Equal({"非対応のファイルフォーマットです。" & vbCrLf & notes, "2枚の画像を変換しました。"}, texts)
        Host.AssertJpeg(Path.Combine(dir, "変換済み", "a.jpg"), 640, 480)
        Host.AssertJpeg(Path.Combine(dir, "変換済み", "b.jpg"), 213, 640)
    End Sub

    <Fact>
    Public Sub NameTextModeAddsTheTextBeforeOrAfterTheName()
        Host.Run(AddressOf DropWithNameText, Host.NewDir())
    End Sub

    Public Shared Sub DropWithNameText(form As MainForm, dir As String)
        Dim image As String = Host.MakeImage(dir, "a.png", 1600, 1200)
        ' Name-text mode writes beside the source instead of into a folder. With the text left
        ' unchanged, the output gets an "s-" prefix, and a custom size of 100 turns 1600x1200 into
        ' 100x75.
        form.radioRename2.Checked = True
        form.radioConvertSizeCustom.Checked = True
        form.textCustomSize.Text = "100"

        Assert.Equal({"1枚の画像を変換しました。"}, Host.Drop(form, image))
        Host.AssertJpeg(Path.Combine(dir, "s-a.jpg"), 100, 75)

        ' Position index 1 puts the text after the name, so a.png becomes a_small.jpg.
        form.comboRenamePosition.SelectedIndex = 1
        form.textRenameText.Text = "_small"
        Assert.Equal({"1枚の画像を変換しました。"}, Host.Drop(form, image))
        Host.AssertJpeg(Path.Combine(dir, "a_small.jpg"), 100, 75)

        ' A non-numeric size makes the conversion fail, so the count drops to 0.
        form.textCustomSize.Text = "abc"
        Assert.Equal({"画像変換時にエラーが発生しました。" & vbCrLf & image, "0枚の画像を変換しました。"}, Host.Drop(form, image))
    End Sub
End Class
