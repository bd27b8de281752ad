''' <summary>
''' The capture screen: a still copy of the whole screen, shown full-screen, on which the user
''' selects what is saved. Main opens one at a time and closes it through its Owner.
''' </summary>
Public Class ScreenContainer

    Private Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    Private Delegate Function EnumWindowsProc(ByVal hWnd As IntPtr, ByVal lParam As IntPtr) As Boolean
    Private Declare Function EnumWindows Lib "user32.dll" (ByVal callback As EnumWindowsProc, ByVal lParam As IntPtr) As Boolean
    Private Declare Function IsWindowVisible Lib "user32.dll" (ByVal hWnd As IntPtr) As Boolean
    Private Declare Function GetWindowRect Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef rect As RECT) As Boolean
    Private Declare Function SetParent Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr

    Private ReadOnly main As Main
    Private ReadOnly mode As Enums.ScreenMode
    ''' <summary>The visible top-level windows, topmost first, for the Window mode.</summary>
    Private ReadOnly windows As New List(Of Rectangle)
    ''' <summary>The free-style path, in screen pixels.</summary>
    Private ReadOnly path As New List(Of Point)
    Private start As Point
    Private dragging As Boolean
    ''' <summary>The part outlined now: the dragged rectangle or the window under the mouse.</summary>
    Private selection As Rectangle

    Public Sub New(ByVal main As Main, ByVal mode As Enums.ScreenMode)
        InitializeComponent()
        Me.main = main
        Me.mode = mode
        Bounds = My.Computer.Screen.Bounds
        Dim still As New Bitmap(Width, Height)
        Using g As Graphics = Graphics.FromImage(still)
            g.CopyFromScreen(Location, Point.Empty, Size)
        End Using
        BackgroundImage = still
        If mode = Enums.ScreenMode.Window Then
            EnumWindows(AddressOf AddWindow, IntPtr.Zero)
        End If
    End Sub

    Private Function AddWindow(ByVal hWnd As IntPtr, ByVal lParam As IntPtr) As Boolean
        Dim r As RECT
        If IsWindowVisible(hWnd) AndAlso GetWindowRect(hWnd, r) Then
            windows.Add(Rectangle.FromLTRB(r.Left, r.Top, r.Right, r.Bottom))
        End If
        Return True
    End Function

    Private Sub ScreenContainer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Main is owned by the container, so the bar with its Cancel stays above the still picture.
        main.Owner = Me
        main.TopMost = True
    End Sub

    Private Sub ScreenContainer_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Raised once more, for a desktop with no window manager to keep the owned bar above.
        main.BringToFront()
        If mode = Enums.ScreenMode.Full Then
            ' Posted, so that Main has finished starting the capture before it ends.
            BeginInvoke(New Action(Sub() Save(New Rectangle(Point.Empty, Size))))
        End If
    End Sub

    Private Sub ScreenContainer_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub
        dragging = True
        start = e.Location
        selection = Rectangle.Empty
        path.Clear()
        path.Add(e.Location)
    End Sub

    Private Sub ScreenContainer_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        If mode = Enums.ScreenMode.Window Then
            selection = windows.Find(Function(w) w.Contains(e.Location))
        ElseIf dragging And mode = Enums.ScreenMode.Rectangle Then
            selection = Rectangle.FromLTRB(Math.Min(start.X, e.X), Math.Min(start.Y, e.Y), Math.Max(start.X, e.X), Math.Max(start.Y, e.Y))
        ElseIf dragging And mode = Enums.ScreenMode.Custom Then
            path.Add(e.Location)
        End If
        Invalidate()
    End Sub

    Private Sub ScreenContainer_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        If Not dragging Then Exit Sub
        dragging = False
        ScreenContainer_MouseMove(sender, e)
        If mode = Enums.ScreenMode.Custom Then
            Using outline As New Drawing2D.GraphicsPath
                outline.AddLines(path.ToArray())
                Save(Rectangle.Round(outline.GetBounds()))
            End Using
        Else
            Save(selection)
        End If
    End Sub

    Private Sub ScreenContainer_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        If mode = Enums.ScreenMode.Custom And path.Count > 1 Then
            e.Graphics.DrawLines(Pens.Red, path.ToArray())
        ElseIf selection.Width > 0 And selection.Height > 0 Then
            e.Graphics.DrawRectangle(Pens.Red, selection)
        End If
    End Sub

    ''' <summary>
    ''' Offers the selected part in a PNG save dialog, then ends the capture. A part with no area
    ''' saves nothing and leaves the container open for another try.
    ''' </summary>
    Private Sub Save(ByVal area As Rectangle)
        If area.Width <= 0 Or area.Height <= 0 Then Exit Sub
        Using shot As New Bitmap(area.Width, area.Height)
            Using g As Graphics = Graphics.FromImage(shot)
                If mode = Enums.ScreenMode.Custom Then
                    ' Everything outside the drawn path stays transparent.
                    Using outline As New Drawing2D.GraphicsPath
                        outline.AddPolygon(path.ToArray())
                        g.TranslateTransform(-area.X, -area.Y)
                        g.SetClip(outline)
                        g.ResetTransform()
                    End Using
                End If
                g.DrawImage(BackgroundImage, New Rectangle(Point.Empty, area.Size), area, GraphicsUnit.Pixel)
            End Using
            If dlgSave.ShowDialog(Me) = DialogResult.OK Then
                shot.Save(dlgSave.FileName, Imaging.ImageFormat.Png)
            End If
        End Using
        main.CancelSelect()
    End Sub

    ''' <summary>
    ''' Hands back what Main switched off for the capture: the hotkeys and the bar.
    ''' </summary>
    Private Sub ScreenContainer_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        main.act.Enabled = True
        main.Opacity = If(My.Settings.visi = 0, 1, 0)
        ' Main has just let go of its Owner, which under Mono parks the bar out of sight: the desktop
        ' takes it back (on Windows it already has it).
        SetParent(main.Handle, IntPtr.Zero)
        BackgroundImage.Dispose()
    End Sub
End Class
