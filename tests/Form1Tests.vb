' Each test runs the program as its Main does, through My.Application, and acts on Form1
' once the message loop is idle. The tests share time.txt and Windows Forms state: one
' class, so xunit runs them one after another.
Public Class Form1Tests

    ''' <summary>
    ''' Writes the minutes value to time.txt beside the program, or deletes the file when it is
    ''' Nothing, then runs the application until its main form closes. The action runs on the first
    ''' idle after startup, so it must close or dispose the form, or Run never returns.
    ''' </summary>
    Private Shared Sub RunProgram(minutes As String, act As Action(Of nozzz.Form1))
        Dim timeFile As String = IO.Path.Combine(Application.StartupPath, "time.txt")
        If minutes Is Nothing Then IO.File.Delete(timeFile) Else IO.File.WriteAllText(timeFile, minutes)
        Dim idle As EventHandler = Nothing
        idle = Sub()
                   ' The handler removes itself first, so the action runs only once rather than on
                   ' every later idle.
                   RemoveHandler Application.Idle, idle
                   act(nozzz.My.MyProject.Forms.Form1)
               End Sub
        AddHandler Application.Idle, idle
        Call New nozzz.My.MyApplication().Run(New String() {})
    End Sub

    <Fact>
    Public Sub StartArmsTimerFromTimeTxtAndFailsWithoutIt()
        RunProgram("2", Sub(form)
                            Assert.Equal(115000, form.Timer1.Interval)
                            Assert.True(form.Timer1.Enabled)
                            Assert.Equal(1, form.MMstate)
                            Assert.Equal("화면 꺼지지 않음", form.NotifyIcon1.Text)
                            form.Close()
                        End Sub)
        ' Windows Forms reports an exception in Load through Application.ThreadException.
        Dim thrown As Exception = Nothing
        ' The handler stores the exception raised during Load so it can be checked after Run
        ' returns.
        Dim report As Threading.ThreadExceptionEventHandler = Sub(sender, e) thrown = e.Exception
        AddHandler Application.ThreadException, report
        ' Without time.txt, Load fails, but the form still reaches idle, and the action closes it.
        RunProgram(Nothing, Sub(form) form.Close())
        RemoveHandler Application.ThreadException, report
        Assert.IsType(Of IO.FileNotFoundException)(thrown)
    End Sub

    <Fact>
    Public Sub TickSendsScrollLockTwice()
        ' Captures standard output, where SendKeys writes the keys it was given.
        Dim out As New IO.StringWriter()
        Dim stdout As IO.TextWriter = Console.Out
        Console.SetOut(out)
        ' Finally puts the original output back even if Run throws.
        Try
            ' "0.1" minutes gives a short interval. Closing the form on the first Tick ends Run
            ' after one tick.
            RunProgram("0.1", Sub(form) AddHandler form.Timer1.Tick, Sub() form.Close())
        Finally
            Console.SetOut(stdout)
        End Try
        ' Both keys must come from one SendKeys call, because two calls would put "SendKeys "
        ' between them.
        Assert.Contains("{SCROLLLOCK}{SCROLLLOCK}", out.ToString())
    End Sub

    <Fact>
    Public Sub DoubleClickPausesThenResumes()
        RunProgram("2", Sub(form)
                            ' The handler is not public, so it can only be reached through
                            ' reflection.
                            Dim doubleClick = GetType(nozzz.Form1).GetMethod("NotifyIcon1_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                            Dim args As Object() = {form.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)}
                            doubleClick.Invoke(form, args)
                            Assert.Equal(0, form.MMstate)
                            Assert.False(form.Timer1.Enabled)
                            Assert.Equal("화면 꺼짐", form.NotifyIcon1.Text)
                            doubleClick.Invoke(form, args)
                            Assert.Equal(1, form.MMstate)
                            Assert.True(form.Timer1.Enabled)
                            Assert.Equal("화면 꺼지지 않음", form.NotifyIcon1.Text)
                            form.Close()
                        End Sub)
    End Sub

    <Fact>
    Public Sub ExitItemHidesTrayIconAndEndsProgram()
        RunProgram("2", Sub(form)
                            ' PerformClick raises the item's Click event, which must end the
                            ' program for Run to return.
                            form.ToolStripMenuItem4.PerformClick()
                            Assert.False(form.NotifyIcon1.Visible)
                            Assert.True(form.IsDisposed)
                        End Sub)
    End Sub

End Class
