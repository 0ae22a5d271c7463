''' <summary>
''' Runs two child processes on the same folder, so they share dir/data as their settings store. The
''' second process checks the form that loads from what the first one saved.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub ChoicesAreSavedAndRestoredAtTheNextStart()
        Dim dir As String = Host.NewDir()
        Host.Run(AddressOf Choose, dir)
        Host.Run(AddressOf ShowsChoices, dir)
    End Sub

    Public Shared Sub Choose(form As MainForm, dir As String)
        form.radioConvertSize1.Checked = True
        form.trackQuality.Value = 50
        form.radioRename2.Checked = True
        form.textRenameText.Text = "_small"
        form.comboRenamePosition.SelectedIndex = 1
        ' Save is called directly because the first process never closes its form.
        Global.EasyResize.My.Settings.Save()
    End Sub

    Public Shared Sub ShowsChoices(form As MainForm, dir As String)
        Assert.True(form.radioConvertSize1.Checked)
        ' Setting the track value to 50 selects the medium-quality label wording.
        Assert.Equal("中画質で保存（レベル50）", form.labelOutputQuality.Text)
        Assert.True(form.radioRename2.Checked)
        Assert.Equal("_small", form.textRenameText.Text)
        Assert.Equal(1, form.comboRenamePosition.SelectedIndex)
        ' Never touched, so kept at their defaults.
        Assert.Equal("変換済み", form.textRenameFolder.Text)
        Assert.Equal("200", form.textCustomSize.Text)
    End Sub
End Class
