Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests as the program runs: on the thread of its forms, which pumps their messages.
''' </summary>
Friend Module Ui

    Private ReadOnly tests As BlockingCollection(Of Action) = StartThread()

    ''' <summary>One thread runs every test, as the program has one thread for its forms.</summary>
    Private Function StartThread() As BlockingCollection(Of Action)
        Dim queue As New BlockingCollection(Of Action)
        Dim started As New Thread(
            Sub()
                For Each test As Action In queue.GetConsumingEnumerable()
                    test()
                Next
            End Sub) With {.IsBackground = True}
        started.SetApartmentState(ApartmentState.STA)
        started.Start()
        Return queue
    End Function

    Friend Sub Run(test As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            tests.Add(
                Sub()
                    Try
                        My.Settings.Reset()
                        test()
                    Catch ex As Exception
                        failure = ex
                    Finally
                        ' A status check still running would otherwise finish in the next test.
                        For Each bar As Main In Application.OpenForms.OfType(Of Main).ToList()
                            WaitFor(Function() Not bar.chk.IsBusy)
                        Next
                        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                            form.Dispose()
                        Next
                        done.Set()
                    End Try
                End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Pumps messages until the condition holds or the time runs out.</summary>
    Friend Function WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 5000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>Starts the bar as the program does.</summary>
    Friend Function StartMain() As Main
        Dim bar As Main = My.Forms.Main
        bar.Show()
        Return bar
    End Function

    ''' <summary>Shows a plain window of one colour, for a capture to find.</summary>
    Friend Function ShowWindow(bounds As Rectangle, color As Color) As Form
        Dim window As New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.Manual, .Bounds = bounds, .BackColor = color, .ShowInTaskbar = False}
        window.Show()
        WaitFor(Function() False, 500)
        Return window
    End Function

    Friend Function Container(bar As Main) As ScreenContainer
        Return TryCast(bar.Owner, ScreenContainer)
    End Function

    ''' <summary>Presses, moves along the points and releases the left button on a form.</summary>
    Friend Sub Drag(target As Form, ParamArray points As Point())
        Mouse(target, "OnMouseDown", points(0))
        For Each p As Point In points
            Mouse(target, "OnMouseMove", p)
        Next
        Mouse(target, "OnMouseUp", points(points.Length - 1))
    End Sub

    Private Sub Mouse(target As Form, method As String, p As Point)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Answers the next save dialog as a user would: types the path and presses Save, or Cancel
    ''' when no path is given.
    ''' </summary>
    Friend Sub AnswerSaveDialog(path As String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "Save As")
                If dialog Is Nothing Then Exit Sub
                timer.Dispose()
                Dim all As List(Of Control) = Controls(dialog)
                If path IsNot Nothing Then
                    all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                End If
                all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = If(path Is Nothing, "Cancel", "Save")).PerformClick()
            End Sub
        timer.Start()
    End Sub

    Private Function Controls(parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In parent.Controls
            all.Add(child)
            all.AddRange(Controls(child))
        Next
        Return all
    End Function

    ''' <summary>Presses and holds keys through the X server, as a user's keyboard does.</summary>
    Friend Sub Keys(action As String, keys As String)
        Process.Start(New ProcessStartInfo("xdotool", action & " " & keys) With {.UseShellExecute = False}).WaitForExit()
    End Sub
End Module
