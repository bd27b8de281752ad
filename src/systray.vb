Public Class systray

    Private Sub TakeAScreenShotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TakeAScreenShotToolStripMenuItem.Click
        ' The tray only forwards to Main's buttons, so each capture runs the same handler from
        ' either place.
        Main.Button2.PerformClick()
    End Sub

    Private Sub CaptureFreeRectangleRegionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptureFreeRectangleRegionToolStripMenuItem.Click
        Main.Button1.PerformClick()
    End Sub


    Private Sub CaptureFreeStyleRegionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptureFreeStyleRegionToolStripMenuItem.Click
        Main.Button4.PerformClick()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        nb_settings.Show()
    End Sub

    Private Sub VisitZalvavexcomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitZalvavexcomToolStripMenuItem.Click
        Process.Start("http://snaptool.example/en/")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Hide the icons first: End stops the process without disposing forms, so the icons would
        ' linger in the notification area until hovered.
        Main.HideTrayIcons()
        End
    End Sub
End Class
