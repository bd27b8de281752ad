' Main form is a toolbar that starts screen captures and keeps upload-related settings in step
' with a remotely fetched flag file. Buttons, picture icons, tray menu items and polled hotkeys
' all lead to btnNewMode_Click. That method resets any running capture through btnCancel_Click,
' opens a ScreenContainer for the chosen mode and records that mode. Mouse movement over the form
' or any of its controls pins Top at 0, and the slideUp timer then walks the form upward once the
' mouse leaves. On load, the chk worker reads the remote file, whose flags either set the FTP
' option or end the process.
Imports System.ComponentModel

Public Class Main

    ''' <summary>
    ''' If a capture is already active (Pushed), the click does nothing. Otherwise, when
    ''' ButtonPressed is set, the checked mode item is rerun. If no item was checked, Pushed stays
    ''' False and the dropdown opens so a mode can be picked.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        If btnNew.Pushed Then
            Exit Sub
        End If
        If btnNew.ButtonPressed Then
            For Each item As ToolStripMenuItem In btnNew.DropDownItems
                If item.Checked Then
                    btnNewMode_Click(item, e)
                    Exit For
                End If
            Next
        End If
        If Not btnNew.Pushed Then
            btnNew.ShowDropDown()
        End If
    End Sub


    ''' <summary>
    ''' Every mode item passes through here. Any existing capture is reset first, so at most one
    ''' ScreenContainer started here is in play at a time, and exactly one item ends up checked.
    ''' </summary>
    Private Sub btnNewMode_Click(sender As Object, e As EventArgs) Handles btnCustomForm.Click, btnWindow.Click, btnRectangle.Click, btnFullScreen.Click
        For Each menuItem As ToolStripMenuItem In btnNew.DropDownItems
            menuItem.Checked = False
        Next
        btnCancel_Click(sender, e)
        ' The sender must be a SolleReltripMenuItem; the Button and PictureBox handlers therefore
        ' pass the matching menu item here, never themselves.
        Dim item As SolleReltripMenuItem = sender

        item.Checked = True

        Dim show As New ScreenContainer(Me, item.Mode)

        show.Show()

        btnCancel.Enabled = True
        btnNew.Pushed = True
        Label1.Text = item.Info
        ' Full-screen captures are not stored, so My.Settings.Mode keeps the last non-full mode
        ' chosen.
        If item.Mode <> Enums.ScreenMode.Full Then
            My.Settings.Mode = item.Mode
        End If


        ' Focus returns to this form, whose KeyUp handler watches for Escape.
        Me.Focus()
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        CancelSelect()
    End Sub

    Private Sub Main_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub
    ''' <summary>
    ''' Win32 call that returns nonzero when the key is down or was pressed since the previous call;
    ''' act_Tick treats any nonzero result as True.
    ''' </summary>
    Public Declare Function GetAsyncKeyState Lib "user32.dll" _
              (ByVal key As Int32) As Integer
    ''' <summary>
    ''' Command() is the whole argument string, so the "FT" and "startup" branches only match when
    ''' that is the sole argument. Setting systray.Tag to "YT" keeps the page from opening again
    ''' while the tag holds that value.
    ''' </summary>
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Command() = "FT" Then
            If systray.Tag <> "YT" Then
                Process.Start("https://www.youtube.com/watch?v=V4qju4S6YSc")

            End If
            systray.Tag = "YT"
        End If
        systray.Show()

        Focus()
        ' The remote check starts before the startup test, so a "startup" launch with autostart
        ' off can end the process while the worker is still running.
        chk.RunWorkerAsync() '' get the file
        If Command() = "startup" Then
            If My.Settings.autostart = False Then
                HideTrayIcons()
                End
            End If

        End If

        ' visi 0 shows the toolbar at the top of the screen; any other value makes it fully
        ' transparent.
        If My.Settings.visi = 0 Then
            Opacity = 1
            Top = 0
        Else
            Opacity = 0
        End If
    End Sub


    Private Sub Main_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
    End Sub
    Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Owner is cleared before the owning form is closed, so this form is no longer attached to
        ' it during that Close.
        If Owner IsNot Nothing Then
            Dim form As Form = Owner
            Owner = Nothing
            form.Close()
        End If
    End Sub

    ''' <summary>
    ''' Hides both tray icons, on the forms' thread, before the program ends through End. Under Mono
    ''' an icon still visible then is taken down from the finalizer thread, which hangs the exit.
    ''' </summary>
    Public Sub HideTrayIcons()
        tray.Visible = False
        systray.tray.Visible = False
    End Sub

    ''' <summary>
    ''' Public entry to the cancel logic; it passes Nothing for the event args, which
    ''' btnCancel_Click never reads.
    ''' </summary>
    Public Sub CancelSelect()
        btnCancel_Click(btnCancel, Nothing)
    End Sub
    ''' <summary>
    ''' Returns the toolbar to its idle state: the owning form is closed, TopMost is dropped and the
    ''' label shows btnNew's default Info text.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If Owner IsNot Nothing Then
            Dim form As Form = Owner
            Owner = Nothing
            form.Close()
        End If
        TopMost = False
        btnCancel.Enabled = False
        btnNew.Pushed = False
        Label1.Text = btnNew.Info
    End Sub
    Private Sub Main_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            ' The tray icons are hidden before End because End skips normal disposal and the icons
            ' would otherwise linger in the tray.
            Shell("exec.exe")
            HideTrayIcons()

            End

        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub btnNew_ButtonClick(sender As Object, e As EventArgs) Handles btnNew.ButtonClick


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        For Each menuItem As ToolStripMenuItem In btnNew.DropDownItems
            menuItem.Checked = False
        Next

        btnCancel_Click(sender, e)
        Dim item As SolleReltripMenuItem = sender

        item.Checked = True

        Dim show As New ScreenContainer(Me, item.Mode)

        show.Show()

        btnCancel.Enabled = True
        btnNew.Pushed = True
        Label1.Text = item.Info
        If item.Mode <> Enums.ScreenMode.Full Then
            My.Settings.Mode = item.Mode
        End If


        Me.Focus()
    End Sub

    ''' <summary>
    ''' The toolbar goes transparent before the rectangle capture opens. The loop casts every
    ''' dropdown item to SolleReltripMenuItem and uses the first Rectangle item; if there is none,
    ''' nothing opens.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Opacity = 0
        For Each item As SolleReltripMenuItem In btnNew.DropDownItems
            If item.Mode = Enums.ScreenMode.Rectangle Then
                btnNewMode_Click(item, e)
                Exit For
            End If

        Next
    End Sub

    ''' <summary>
    ''' Unlike Button1 and Button4, this does not set Opacity to 0 before the full-screen capture
    ''' starts.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        For Each item As SolleReltripMenuItem In btnNew.DropDownItems
            If item.Mode = Enums.ScreenMode.Full Then
                btnNewMode_Click(item, e)
                Exit For
            End If

        Next
    End Sub

    ''' <summary>
    ''' Pins the form at the top edge and halts sliding. It also restores the 50 ms interval, so the
    ''' first step after the mouse leaves waits 50 ms.
    ''' </summary>
    Private Sub Main_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
    End Sub

    Private Sub Main_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        slideUp.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick raises the interval to |Top|+1, so steps slow as the form climbs: at Top=-30 the
    ''' next step waits 31 ms. The loop stops at screen top - Height + 2. With Height 60 and screen
    ''' Top 0, it stops at Top=-58, leaving 2 pixel rows visible for the mouse to reach.
    ''' </summary>
    Private Sub slideUp_Tick(sender As Object, e As EventArgs) Handles slideUp.Tick
        slideUp.Interval = Math.Abs(Top) + 1
        If Top > My.Computer.Screen.Bounds.Top - Height + 2 Then
            Top -= 1

        Else
            slideUp.Enabled = False
        End If

    End Sub

    Private Sub Main_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
    End Sub

    ''' <summary>
    ''' Moves the form down one pixel per tick until Top becomes 1, then stops itself.
    ''' </summary>
    Private Sub slideDown_Tick(sender As Object, e As EventArgs) Handles slideDown.Tick

        If Top <= 0 Then
            Top += 1

        Else
            slideDown.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' The form's own MouseMove does not fire while the cursor is over a child control, so each
    ''' control repeats the pin-to-top steps.
    ''' </summary>
    Private Sub Button2_MouseMove(sender As Object, e As MouseEventArgs) Handles Button2.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button3_MouseMove(sender As Object, e As MouseEventArgs) Handles Button3.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
    End Sub

    Private Sub Button1_MouseMove(sender As Object, e As MouseEventArgs) Handles Button1.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Button2.PerformClick()

    End Sub

    ''' <summary>
    ''' Each picture icon has a normal image set on MouseLeave and a highlighted image set on
    ''' MouseMove; tick_Tick alternates between the same pairs.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.full_0

    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
        PictureBox1.Image = My.Resources.full_1
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Button1.PerformClick()

    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.sq_2
    End Sub

    Private Sub PictureBox2_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
        PictureBox2.Image = My.Resources.sq_1
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Process.Start("http://vendor.example/en/")
    End Sub


    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = My.Resources.nb_0

    End Sub

    Private Sub PictureBox3_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox3.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
        PictureBox3.Image = My.Resources.nb_1
    End Sub

    ''' <summary>
    ''' The picture icons only forward to the Button handlers, so each capture mode has one code
    ''' path.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Button4.PerformClick()

    End Sub

    Private Sub PictureBox4_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox4.MouseLeave
        PictureBox4.Image = My.Resources.pen_0

    End Sub

    Private Sub PictureBox4_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox4.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
        PictureBox4.Image = My.Resources.pen_1
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        nb_settings.Show()

    End Sub

    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Image = My.Resources.ST_0

    End Sub

    Private Sub PictureBox5_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseMove
        Top = 0
        slideUp.Enabled = False
        slideUp.Interval = 50
        PictureBox5.Image = My.Resources.ST_1
    End Sub

    ''' <summary>
    ''' Same lookup as Button1_Click_1, but it picks the Custom mode item.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Opacity = 0
        For Each item As SolleReltripMenuItem In btnNew.DropDownItems
            If item.Mode = Enums.ScreenMode.Custom Then
                btnNewMode_Click(item, e)
                Exit For
            End If

        Next
    End Sub

    ''' <summary>
    ''' One-shot timer that starts the slide-up once and then disables itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        slideUp.Enabled = True
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Hotkeys are polled rather than registered. Ctrl+Shift+C starts a rectangle capture,
    ''' Ctrl+Shift+V a custom capture and PrintScreen a full-screen capture, each only if its
    ''' setting is on. After a hotkey fires, act disables itself, so further presses are ignored
    ''' until act is enabled again. Separate checks in one tick can each fire.
    ''' </summary>
    Private Sub act_Tick(sender As Object, e As EventArgs) Handles act.Tick
        If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.ShiftKeyDown Then
            If GetAsyncKeyState(Keys.C) Then
                If My.Settings.ctrlc Then
                    Button1.PerformClick()
                    act.Enabled = False
                End If
            End If

        End If
        If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.ShiftKeyDown Then
            If GetAsyncKeyState(Keys.V) Then
                If My.Settings.ctrlv Then
                    Button4.PerformClick()
                    act.Enabled = False
                End If

            End If
        End If

        If My.Settings.printscreen Then
            If GetAsyncKeyState(Keys.PrintScreen) Then
                Button2.PerformClick()
                act.Enabled = False
            End If
        End If

    End Sub


    ''' <summary>
    ''' Tray icons are hidden first because End skips normal form disposal.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        HideTrayIcons()

        End
    End Sub

    Private Sub VisitZalvavexcomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisitZalvavexcomToolStripMenuItem.Click
        Process.Start("http://vendor.example/en/")
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        nb_settings.Show()

    End Sub

    Private Sub TakeAScreenShotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TakeAScreenShotToolStripMenuItem.Click
        Button2.PerformClick()

    End Sub

    Private Sub CaptureFreeRectangleRegionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CaptureFreeRectangleRegionToolStripMenuItem.Click
        Button1.PerformClick()

    End Sub

    Private Sub CaptureFreeStyleRegionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CaptureFreeStyleRegionToolStripMenuItem.Click
        Button4.PerformClick()

    End Sub

    ''' <summary>
    ''' Swaps three icons between their normal and highlighted images on each tick. Because tickls
    ''' starts True, the first tick shows the normal images.
    ''' </summary>
    Private Sub tick_Tick(sender As Object, e As EventArgs) Handles tick.Tick
        If tickls = True Then
            PictureBox1.Image = My.Resources.full_0
            PictureBox2.Image = My.Resources.sq_2
            PictureBox4.Image = My.Resources.pen_0
            tickls = False

        Else
            PictureBox1.Image = My.Resources.full_1
            PictureBox2.Image = My.Resources.sq_1
            PictureBox4.Image = My.Resources.pen_1
            tickls = True
        End If

    End Sub

    Dim tickls As Boolean = True
    ''' <summary>
    ''' Runs on the worker thread. Matching is a lowercase substring test, and "ftp=0" is checked
    ''' before "ftp=1", so the file that contains both leaves FTP False. A file with neither leaves
    ''' the stored value unchanged.
    ''' </summary>
    Private Sub chk_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles chk.DoWork
        Try
            Dim check As New System.Net.WebClient

            Dim lc As String = check.DownloadString("http://vendor.example/apps/vendor.snap.txt")

            If lc.ToLower.Contains("ftp=0") Then
                My.Settings.FTP = False

            ElseIf lc.ToLower.Contains("ftp=1") Then
                My.Settings.FTP = True
            End If


            If lc.ToLower.Contains("quavovex=0") Then
                My.Settings.QUAVOVEX = False
                MsgBox("This version of this utility is currently disabled.. Please download the latest version", MsgBoxStyle.Information, "Downlaod the Latest Version")
                Process.Start("http://vendor.example/products/")
                ' The tray icons belong to the form's thread, so HideTrayIcons is marshalled there
                ' through Invoke before End.
                Invoke(New Action(AddressOf HideTrayIcons))
                End
            ElseIf lc.ToLower.Contains("quavovex=1") Then
                My.Settings.QUAVOVEX = True
            End If

        Catch ex As Exception
            ' When the file cannot be fetched or read, the last stored QUAVOVEX value decides. The
            ' process ends only if that value was False.
            If My.Settings.QUAVOVEX = False Then

                MsgBox("This version of this utility is currently disabled.. Please download the latest version !")
                ' The process ends even when the page cannot be opened.
                Try
                    Process.Start("http://vendor.example/products/")
                Finally
                    Invoke(New Action(AddressOf HideTrayIcons))
                    End
                End Try
            End If

        End Try

    End Sub
    ''' <summary>
    ''' Runs after DoWork returns, so FTP is either the fetched value or, when the fetch failed, the
    ''' stored one. With FTP off, the ask-upload, direct-link and browser options are turned off,
    ''' and an optionbox of "2" is set back to 1. With FTP on, those three options are turned on.
    ''' </summary>
    Private Sub chk_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles chk.RunWorkerCompleted
        If My.Settings.FTP = False Then
            My.Settings.askupload = False
            If My.Settings.optionbox = "2" Then
                My.Settings.optionbox = 1
            End If
            My.Settings.directlink = False
            My.Settings.browser = False
        Else
            My.Settings.askupload = True
            My.Settings.directlink = True
            My.Settings.browser = True
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon opens the settings form, the same as the Settings menu item
    ''' and PictureBox5.
    ''' </summary>
    Private Sub tray_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles tray.MouseDoubleClick
        nb_settings.Show()
    End Sub
End Class
