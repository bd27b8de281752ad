''' <summary>
''' Checks both ways out of the settings dialog. OK writes the checkboxes and saves them, so a
''' Reload still sees ctrlc off, while Cancel closes the dialog and leaves the stored values as the
''' reset in Ui.Run left them. The OK test then presses real keys over the bar through xdotool. With
''' ctrlc off, ctrl+shift+c starts nothing and the bar keeps no Owner. ctrl+shift+v still opens a
''' capture with the free-style hint, and act stays off until Cancel ends that capture.
''' </summary>
Public Class nb_settingsTests

    <Fact>
    Public Sub Ok_SavesTheHotkeysThatActTickFollows()
        Ui.Run(
            Sub()
                Dim bar As Main = Ui.StartMain()
                bar.SettingsToolStripMenuItem.PerformClick()
                Dim dialog As nb_settings = My.Forms.nb_settings
                Assert.True(dialog.Visible)
                Assert.True(dialog.chkCtrlC.Checked)
                dialog.chkCtrlC.Checked = False
                dialog.btnOK.PerformClick()
                My.Settings.Reload()
                Assert.False(My.Settings.ctrlc)

                ' The keys reach the bar under the pointer.
                Ui.Keys("mousemove", "400 30")
                Ui.Keys("keydown", "ctrl+shift+c")
                Ui.WaitFor(Function() False, 1000)
                Ui.Keys("keyup", "c shift ctrl")
                Assert.Null(bar.Owner)
                Ui.Keys("keydown", "ctrl+shift+v")
                Assert.True(Ui.WaitFor(Function() bar.Owner IsNot Nothing))
                Ui.Keys("keyup", "v shift ctrl")
                Assert.Equal(bar.btnCustomForm.Info, bar.Label1.Text)
                Assert.False(bar.act.Enabled)
                ' Cancel ends the capture and the hotkeys work again.
                bar.btnCancel.PerformClick()
                Assert.True(bar.act.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_KeepsTheStoredValues()
        Ui.Run(
            Sub()
                Ui.StartMain()
                My.Forms.systray.SettingsToolStripMenuItem.PerformClick()
                Dim dialog As nb_settings = My.Forms.nb_settings
                dialog.chkVisi.Checked = False
                dialog.chkAutostart.Checked = False
                dialog.btnCancel.PerformClick()
                Assert.True(dialog.IsDisposed)
                Assert.Equal(0, My.Settings.visi)
                Assert.True(My.Settings.autostart)
            End Sub)
    End Sub
End Class
