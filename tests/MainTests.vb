Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Class MainTests

    Private ReadOnly stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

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
    Public Sub Escape_EndsTheProgramWhileATrayHoldsItsIcons()
        Assert.Equal(0, EndCode(Nothing, "mousemove 400 1 sleep 0.5", "mousemove 400 30 sleep 0.5", "key Escape"))
    End Sub

    <Fact>
    Public Sub KillSwitch_EndsTheProgramAfterItsMessages()
        ' The second message comes from the Catch, once the products page could not be opened.
        WithStatus("quavovex=0", Sub(proxy) Assert.Equal(0, EndCode(proxy,
            "search --sync --name ""^Downlaod the Latest Version$""", "mousemove 512 372", "key Return",
            "search --sync --name ""^SolleRelShooter$""", "key Return")))
    End Sub

    <Fact>
    Public Sub StatusCheck_FtpFlagDecidesTheUploadOptions()
        ' ftp=1 forces the three options on; ftp=0 turns them off and a stored choice of 2 falls back to 1.
        Assert.Equal("True True True 2", Check("ftp=1"))
        Assert.Equal("False False False 1", Check("ftp=0"))
    End Sub

    ''' <summary>
    ''' Starts the program beside a system tray, takes the user's steps with xdotool and returns its
    ''' exit code, or -1 when it has not ended 5 seconds later. An icon still in the tray when End
    ''' runs hangs Mono's exit or crashes it from the finalizer.
    ''' </summary>
    Private Function EndCode(proxy As String, ParamArray steps As String()) As Integer
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim program As New ProcessStartInfo("mono", "SolleRelShooter.exe") With {.UseShellExecute = False, .WorkingDirectory = folder}
        program.EnvironmentVariables("PATH") = stubs & ":" & Environment.GetEnvironmentVariable("PATH")
        If proxy IsNot Nothing Then program.EnvironmentVariables("http_proxy") = proxy
        Using tray As Process = Process.Start(New ProcessStartInfo("trayer", "--edge bottom --align right") With {.UseShellExecute = False}),
              running As Process = Process.Start(program)
            Try
                ' Each step waits 10 seconds at most, so that a window that never shows fails the test. The
                ' focus goes to the root window, so that keys reach the window under the pointer again
                ' rather than the window of this process that an earlier test left with the focus.
                For Each [step] As String In steps.Prepend("search --sync --onlyvisible --name ""^SolleRel Shooter$"" search --maxdepth 0 """" windowfocus")
                    Process.Start(New ProcessStartInfo("timeout", "10 xdotool " & [step]) With {.UseShellExecute = False}).WaitForExit()
                Next
                Return If(running.WaitForExit(5000), running.ExitCode, -1)
            Finally
                If Not running.HasExited Then running.Kill()
                tray.Kill()
            End Try
        End Using
    End Function

    ''' <summary>Runs the test while the vendor's status file answers the flags, at the proxy address it is given.</summary>
    Private Sub WithStatus(flags As String, test As Action(Of String))
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Using server As Process = Process.Start(New ProcessStartInfo("python3", $"""{stubs}/status-server"" {port} {flags}") With {.UseShellExecute = False})
            Try
                Assert.True(Ui.WaitFor(Function() Listening(port)))
                test("http://127.0.0.1:" & port)
            Finally
                server.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>Starts the bar while the vendor's status file answers the flags.</summary>
    Private Function Check(flags As String) As String
        Dim result As String = Nothing
        WithStatus(flags,
            Sub(proxy)
                WebRequest.DefaultWebProxy = New WebProxy(proxy)
                Ui.Run(
                    Sub()
                        My.Settings.optionbox = "2"
                        Dim bar As Main = Ui.StartMain()
                        Assert.True(Ui.WaitFor(Function() Not bar.chk.IsBusy))
                        result = $"{My.Settings.askupload} {My.Settings.directlink} {My.Settings.browser} {My.Settings.optionbox}"
                    End Sub)
            End Sub)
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
