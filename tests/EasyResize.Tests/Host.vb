''' <summary>
''' Runs a check on MainForm in a child process of this exe, started with no arguments:
''' MainForm_Load converts every process argument after the first as a file and then ends the
''' process, so MainForm can't be loaded in the test runner, whose process has arguments of its own.
''' </summary>
Public Module Host
    Function Main() As Integer
        Dim check As String() = Environment.GetEnvironmentVariable("EASYRESIZE_CHECK").Split(":"c)
        Dim form As New MainForm()
        form.Show()
        Try
            Type.GetType(check(0)).GetMethod(check(1)).Invoke(Nothing, New Object() {form, Environment.GetEnvironmentVariable("EASYRESIZE_DIR")})
        Catch ex As TargetInvocationException
            Console.Error.WriteLine(ex.InnerException)
            Return 1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Runs check on a MainForm that a child process creates and loads as the program does, in dir,
    ''' with dir/data as its settings' folder, and fails with the child's error.
    ''' </summary>
    Public Sub Run(check As Action(Of MainForm, String), dir As String)
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EasyResize.Tests.exe") & """")
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.EnvironmentVariables("EASYRESIZE_CHECK") = check.Method.DeclaringType.FullName & ":" & check.Method.Name
        info.EnvironmentVariables("EASYRESIZE_DIR") = dir
        info.EnvironmentVariables("XDG_DATA_HOME") = Path.Combine(dir, "data")
        Using child As Process = Process.Start(info)
            Assert.True(child.WaitForExit(60000), "The check did not end: " & check.Method.Name)
            Assert.True(child.ExitCode = 0, child.StandardError.ReadToEnd())
        End Using
    End Sub

    ''' <summary>
    ''' Drops files on form as Windows Forms raises DragDrop, and returns the texts of the message
    ''' boxes that it shows, each closed as soon as it opens.
    ''' </summary>
    Public Function Drop(form As MainForm, ParamArray files As String()) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 20}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If box IsNot form AndAlso box.Visible Then
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    End If
                Next
            End Sub
        closer.Start()
        Dim data As New DataObject(DataFormats.FileDrop, files)
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        closer.Dispose()
        Return texts
    End Function

    Public Function NewDir() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "EasyResize.Tests", Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Writes a blank image of the given size as PNG data, whatever the file's extension.</summary>
    Public Function MakeImage(dir As String, name As String, width As Integer, height As Integer) As String
        Dim file As String = Path.Combine(dir, name)
        Using bitmap As New Bitmap(width, height)
            bitmap.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Public Sub AssertJpeg(file As String, width As Integer, height As Integer)
        Using image As Image = Image.FromFile(file)
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, image.RawFormat.Guid)
            Assert.Equal(New Size(width, height), image.Size)
        End Using
    End Sub
End Module
