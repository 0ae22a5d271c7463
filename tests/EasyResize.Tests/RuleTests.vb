''' <summary>
''' Checks which files are accepted by their extension and which image shapes can be shrunk, each
''' check running in a child process through Host.Run.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub ExtensionsAreCheckedInAnyCase()
        Host.Run(AddressOf DropByExtension, Host.NewDir())
    End Sub

    Public Shared Sub DropByExtension(form As MainForm, dir As String)
        ' MakeImage always writes PNG data, so the .tif file is rejected by its extension and not
        ' by its content.
        Dim tiff As String = Host.MakeImage(dir, "c.tif", 10, 10)

        ' Uppercase .PNG and .jpeg are both accepted, and the output name keeps the source's case
        ' (A.jpg).
        Dim texts As List(Of String) = Host.Drop(form, Host.MakeImage(dir, "A.PNG", 10, 10), Host.MakeImage(dir, "b.jpeg", 10, 10), tiff)

        Assert.Equal({"非対応のファイルフォーマットです。" & vbCrLf & tiff, "2枚の画像を変換しました。"}, texts)
        Assert.True(File.Exists(Path.Combine(dir, "変換済み", "A.jpg")))
        Assert.True(File.Exists(Path.Combine(dir, "変換済み", "b.jpg")))
    End Sub

    <Fact>
    Public Sub SquareImagesShrinkWholeAndTooThinOnesFail()
        Host.Run(AddressOf DropSquareAndThin, Host.NewDir())
    End Sub

    Public Shared Sub DropSquareAndThin(form As MainForm, dir As String)
        Dim thin As String = Host.MakeImage(dir, "thin.png", 1000, 1)

        ' The 800x800 image becomes 640x640. Scaling 1000x1 to a width of 640 would leave a height
        ' of 0.64, and that file produces the error message with no output.
        Dim texts As List(Of String) = Host.Drop(form, Host.MakeImage(dir, "square.png", 800, 800), thin)

        Assert.Equal({"画像変換時にエラーが発生しました。" & vbCrLf & thin, "1枚の画像を変換しました。"}, texts)
        Host.AssertJpeg(Path.Combine(dir, "変換済み", "square.jpg"), 640, 640)
        Assert.False(File.Exists(Path.Combine(dir, "変換済み", "thin.jpg")))
    End Sub
End Class
