''' <summary>
''' Runs the real program as its own process with three image paths as arguments and checks that it
''' converts each one and then exits without any user action. The check then expects JPEG copies in
''' a 変換済み folder beside the images.
''' </summary>
Public Class CommandLineTests
    <Fact>
    Public Sub FilesGivenAsArgumentsAreConvertedAndTheProgramEnds()
        Dim dir As String = Host.NewDir()
        Dim files As String() = {Host.MakeImage(dir, "a.png", 1600, 1200), Host.MakeImage(dir, "b.jpg", 300, 900), Host.MakeImage(dir, "c.bmp", 200, 100)}
        ' Each path is quoted so that the paths reach the program as separate arguments. Pointing
        ' XDG_DATA_HOME inside the temporary folder keeps settings out of the user's own folder.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EasyResize.exe") & """ """ & String.Join(""" """, files) & """")
        info.UseShellExecute = False
        info.EnvironmentVariables("XDG_DATA_HOME") = Path.Combine(dir, "data")
        Using program As Process = Process.Start(info)
            Assert.True(program.WaitForExit(60000), "The program did not end by itself.")
        End Using

        ' The longest side is fitted to 640: 1600x1200 becomes 640x480, 300x900 becomes 213x640
        ' (300·640/900 = 213.3), and 200x100 is not enlarged.
        Host.AssertJpeg(Path.Combine(dir, "変換済み", "a.jpg"), 640, 480)
        Host.AssertJpeg(Path.Combine(dir, "変換済み", "b.jpg"), 213, 640)
        Host.AssertJpeg(Path.Combine(dir, "変換済み", "c.jpg"), 200, 100)
    End Sub
End Class
