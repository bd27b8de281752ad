Public Class nb_settings

    Private Sub nb_settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkAutostart.Checked = My.Settings.autostart
        ' A visi of 0 shows the bar when the program starts.
        chkVisi.Checked = My.Settings.visi = 0
        chkCtrlC.Checked = My.Settings.ctrlc
        chkCtrlV.Checked = My.Settings.ctrlv
        chkPrintScreen.Checked = My.Settings.printscreen
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.autostart = chkAutostart.Checked
        My.Settings.visi = If(chkVisi.Checked, 0, 1)
        My.Settings.ctrlc = chkCtrlC.Checked
        My.Settings.ctrlv = chkCtrlV.Checked
        My.Settings.printscreen = chkPrintScreen.Checked
        ' Saved here: the program leaves through End, which skips the save on exit.
        My.Settings.Save()
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
