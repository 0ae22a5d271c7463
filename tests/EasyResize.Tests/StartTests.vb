''' <summary>
''' A new folder has no saved settings, so the form must load with its defaults.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub WindowOpensShowingTheSavedSettings()
        Host.Run(AddressOf ShowsDefaults, Host.NewDir())
    End Sub

    Public Shared Sub ShowsDefaults(form As MainForm, dir As String)
        Assert.Equal("このモニタの横幅は" & Screen.PrimaryScreen.Bounds.Width & "サイズになります。", form.labelScreenSize.Text)
        Assert.Equal("高画質で保存（レベル90）", form.labelOutputQuality.Text)
        Assert.True(form.radioConvertSize8.Checked)
        ' The folder mode (radioRename1) enables only the folder box. The name text and its
        ' position stay disabled until name-text mode is chosen.
        Assert.True(form.radioRename1.Checked)
        Assert.True(form.textRenameFolder.Enabled)
        Assert.False(form.textRenameText.Enabled)
        Assert.False(form.comboRenamePosition.Enabled)
    End Sub
End Class
