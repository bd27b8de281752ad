Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Class MainTests

    <Fact>
    Public Sub Start_ShowsTheBarAtTheTopThenSlidesItUp()
        Ui.Run(
            Sub()
                Dim bar As Main = Ui.StartMain()
                Assert.Equal(New Rectangle(bar.Left, 0, bar.Width, 60), bar.Bounds)
                Assert.Equal(1.0, bar.Opacity)
                Assert.True(My.Forms.systray.Visible)
                Assert.False(bar.btnCancel.Enabled)
                Assert.Equal(bar.btnNew.Info, bar.Label1.Text)
                ' Two seconds later the bar slides up and stops 2 pixels short of leaving the screen.
                Assert.True(Ui.WaitFor(Function() bar.Top = -58, 8000))
            End Sub)
    End Sub

    <Fact>
    Public Sub Start_KeepsTheBarHiddenWhenVisiIsNotZero()
        Ui.Run(
            Sub()
                My.Settings.visi = 1
                Assert.Equal(0.0, Ui.StartMain().Opacity)
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusCheck_FtpFlagDecidesTheUploadOptions()
        ' ftp=1 forces the three options on; ftp=0 turns them off and a stored choice of 2 falls back to 1.
        Assert.Equal("True True True 2", Check("ftp=1"))
        Assert.Equal("False False False 1", Check("ftp=0"))
    End Sub

    ''' <summary>Starts the bar while the vendor's status file answers the flags.</summary>
    Private Function Check(flags As String) As String
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/"))
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim result As String = Nothing
        Using server As Process = Process.Start(New ProcessStartInfo("python3", $"""{stubs}status-server"" {port} {flags}") With {.UseShellExecute = False})
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
            Ui.Run(
                Sub()
                    Assert.True(Ui.WaitFor(Function() Listening(port)))
                    My.Settings.optionbox = "2"
                    Dim bar As Main = Ui.StartMain()
                    Assert.True(Ui.WaitFor(Function() Not bar.chk.IsBusy))
                    result = $"{My.Settings.askupload} {My.Settings.directlink} {My.Settings.browser} {My.Settings.optionbox}"
                End Sub)
            server.Kill()
        End Using
        Return result
    End Function

    Private Function Listening(port As Integer) As Boolean
        Try
            Using client As New TcpClient("127.0.0.1", port)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function
End Class
