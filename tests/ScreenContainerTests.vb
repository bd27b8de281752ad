Imports System.IO

Public Class ScreenContainerTests

    ''' <summary>
    ''' Every test writes to this one path, and the constructor deletes it first, so a file found
    ''' afterwards can only come from that test's own save.
    ''' </summary>
    Private ReadOnly file As String = Path.Combine(Path.GetTempPath(), "solle-rel-shooter-test.png")

    Public Sub New()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Rectangle_SavesTheDraggedPartAndHandsTheBarBack()
        Ui.Run(
            Sub()
                Dim bar As Main = Ui.StartMain()
                Ui.ShowWindow(New Rectangle(100, 100, 200, 150), Color.Red)
                bar.Button1.PerformClick()
                ' The container is found through the bar's Owner, which the container sets to
                ' itself when it loads.
                Dim shot As ScreenContainer = Ui.Container(bar)
                Assert.Equal(0.0, bar.Opacity)
                Assert.True(bar.btnCancel.Enabled)
                Assert.Equal(bar.btnRectangle.Info, bar.Label1.Text)
                ' A click without a drag selects nothing and leaves the capture open.
                Ui.Drag(shot, New Point(150, 150))
                Assert.False(shot.IsDisposed)
                Ui.AnswerSaveDialog(file)
                ' MouseUp repeats the last move, so the selection spans (100,100) to (300,250):
                ' 200 by 150, the red window's size. Pixel (100,75) of the file is screen point
                ' (200,175), inside the window.
                Ui.Drag(shot, New Point(100, 100), New Point(200, 180), New Point(300, 250))
                Assert.True(shot.IsDisposed)
                Assert.Null(bar.Owner)
                Assert.False(bar.btnCancel.Enabled)
                ' The reset settings leave visi at 0, so closing the container brings the bar back
                ' to full opacity.
                Assert.Equal(1.0, bar.Opacity)
            End Sub)
        Using png As New Bitmap(file)
            Assert.Equal(New Size(200, 150), png.Size)
            Assert.Equal(Color.Red.ToArgb(), png.GetPixel(100, 75).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub FreeStyle_LeavesOutsideThePathTransparent()
        Ui.Run(
            Sub()
                Dim bar As Main = Ui.StartMain()
                Ui.ShowWindow(New Rectangle(100, 100, 200, 200), Color.Red)
                bar.Button4.PerformClick()
                Ui.AnswerSaveDialog(file)
                ' The path is a triangle with bounds of 200 by 200. File pixel (40,40) is screen
                ' (140,140), inside the triangle, so it stays red. Pixel (160,160) is screen
                ' (260,260), past the diagonal, so it stays transparent.
                Ui.Drag(Ui.Container(bar), New Point(100, 100), New Point(300, 100), New Point(100, 300), New Point(100, 100))
            End Sub)
        Using png As New Bitmap(file)
            Assert.Equal(New Size(200, 200), png.Size)
            Assert.Equal(Color.Red.ToArgb(), png.GetPixel(40, 40).ToArgb())
            Assert.Equal(0, png.GetPixel(160, 160).A)
        End Using
    End Sub

    <Fact>
    Public Sub Window_SavesTheClickedWindow()
        Ui.Run(
            Sub()
                Dim bar As Main = Ui.StartMain()
                Ui.ShowWindow(New Rectangle(500, 300, 240, 130), Color.Blue)
                bar.btnWindow.PerformClick()
                Ui.AnswerSaveDialog(file)
                ' The window list is filled before the container shows, so the first listed window
                ' that contains the point is the blue one.
                Ui.Drag(Ui.Container(bar), New Point(600, 350))
            End Sub)
        Using png As New Bitmap(file)
            Assert.Equal(New Size(240, 130), png.Size)
            Assert.Equal(Color.Blue.ToArgb(), png.GetPixel(120, 65).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub Full_SavesTheScreenUnlessTheDialogIsCancelled()
        Ui.Run(
            Sub()
                Dim bar As Main = Ui.StartMain()
                ' The first pass answers Cancel, so no file may exist yet. Either way the
                ' container closes, because Save ends the capture after the dialog.
                For Each answer As String In {Nothing, file}
                    ' The answer is armed before the click, since the full-screen save starts on
                    ' its own once the container is shown.
                    Ui.AnswerSaveDialog(answer)
                    bar.Button2.PerformClick()
                    Dim shot As ScreenContainer = Ui.Container(bar)
                    Assert.True(Ui.WaitFor(Function() shot.IsDisposed))
                    Assert.Equal(answer IsNot Nothing, IO.File.Exists(file))
                Next
                Assert.False(bar.btnCancel.Enabled)
            End Sub)
        Using png As New Bitmap(file)
            Assert.Equal(Screen.PrimaryScreen.Bounds.Size, png.Size)
        End Using
    End Sub
End Class
