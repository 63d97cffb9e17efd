Imports Xunit

' Each test starts the program as its application framework does, on a thread of its own (so with
' its own My.Forms), and runs its job there once the message loop runs.
Public Class AlarmTests
    ''' <summary>
    ''' Keeps the first exception from any job so that Run can rethrow it on the test thread.
    ''' </summary>
    Private failure As Exception

    Private Sub Run(job As Action(Of Global.Alarm.Alarm))
        ' A background thread cannot keep the test process alive if the program hangs.
        Dim thread As New Threading.Thread(
            Sub()
                Later(Sub()
                    job(Forms.Alarm)
                    Application.Exit()
                End Sub)
                ' The empty argument array starts the message loop, and the timer queued by Later
                ' fires only once that loop pumps.
                Global.Alarm.My.Application.Run({})
            End Sub) With {.IsBackground = True}
        thread.Start()
        Dim ended = thread.Join(10000)
        ' This check comes before the hang check, so a job's own exception is reported instead of
        ' the timeout message.
        If failure IsNot Nothing Then Throw failure
        Assert.True(ended, "the program hangs")
    End Sub

    ' Runs action as soon as the message loop waits again, also inside a message box.
    Private Sub Later(action As Action)
        ' A 1 ms interval makes the tick arrive on the next pass of whichever loop is pumping,
        ' including a modal one.
        Dim timer As New Timer With {.Interval = 1}
        AddHandler timer.Tick, Sub()
            ' Stopping first means the action runs once, even if it pumps messages itself.
            timer.Stop()
            Try
                action()
            Catch ex As Exception
                ' If(failure, ex) keeps an earlier failure rather than overwriting it.
                failure = If(failure, ex)
                ' Exiting ends the loop so that Join returns at once instead of waiting out the
                ' ten seconds.
                Application.Exit()
            End Try
        End Sub
        timer.Start()
    End Sub

    Private Sub LogIn(a As Global.Alarm.Alarm, password As String)
        ' While logged out, this click opens Form_Login.
        a.Btn_login.PerformClick()
        Forms.Form_Login.TB_Password.Text = password
        Forms.Form_Login.Btn_Accept.PerformClick()
    End Sub

    Private Sub AssertLoggedOut(a As Global.Alarm.Alarm)
        Assert.Equal("登录", a.Btn_login.Text)
        Assert.Equal(SystemColors.Control, a.Btn_login.BackColor)
        Assert.False(a.GB_control.Enabled OrElse a.GB_shutdown.Enabled OrElse a.GB_Sy1.Enabled OrElse a.GB_Sy2.Enabled)
        Assert.False(a.Timer_Login.Enabled)
    End Sub

    <Fact> Sub StartsLoggedOut()
        Run(Sub(a)
            Assert.True(a.Visible)
            AssertLoggedOut(a)
        End Sub)
    End Sub

    <Fact> Sub RightPasswordUnlocks()
        Run(Sub(a)
            LogIn(a, "654321")
            Assert.Equal("登出", a.Btn_login.Text)
            Assert.Equal(Color.Lime, a.Btn_login.BackColor)
            Assert.True(a.GB_control.Enabled AndAlso a.GB_shutdown.Enabled AndAlso a.GB_Sy1.Enabled AndAlso a.GB_Sy2.Enabled)
            Assert.True(a.Timer_Login.Enabled)
            Assert.False(Forms.Form_Login.Visible)
            Assert.Equal("", Forms.Form_Login.TB_Password.Text)
        End Sub)
    End Sub

    <Fact> Sub WrongPasswordKeepsItLocked()
        Run(Sub(a)
            Dim caption As String = Nothing
            ' This is queued before LogIn because the prompt blocks inside
            ' Btn_Accept.PerformClick, and only a pending tick can close it.
            Later(Sub()
                ' The third open form, after Alarm and Form_Login, is taken to be the prompt.
                Dim box = Application.OpenForms(2)
                caption = box.Text
                box.Close()
            End Sub)
            LogIn(a, "12345")
            Assert.Equal("系统提示", caption)
            AssertLoggedOut(a)
            Assert.True(Forms.Form_Login.Visible)
            Assert.Equal("", Forms.Form_Login.TB_Password.Text)
        End Sub)
    End Sub

    <Fact> Sub CancelUnlocksNothing()
        Run(Sub(a)
            a.Btn_login.PerformClick()
            Dim dialog = Forms.Form_Login
            dialog.TB_Password.Text = "654321"
            dialog.Btn_Cancel.PerformClick()
            Assert.False(dialog.Visible)
            AssertLoggedOut(a)
            ' After Cancel, the button must still open the dialog again.
            a.Btn_login.PerformClick()
            Assert.True(Forms.Form_Login.Visible)
        End Sub)
    End Sub

    <Fact> Sub LogoutButtonLocksAgain()
        Run(Sub(a)
            LogIn(a, "654321")
            ' After a successful login the text reads 登出, so this click logs out.
            a.Btn_login.PerformClick()
            AssertLoggedOut(a)
        End Sub)
    End Sub

    <Fact> Sub TimerLogsOut()
        Run(Sub(a)
            LogIn(a, "654321")
            ' The 1 ms interval makes the tick come almost at once; the loop below pumps messages
            ' for up to five seconds until the text changes back.
            a.Timer_Login.Interval = 1
            Dim until = Now.AddSeconds(5)
            Do While a.Btn_login.Text = "登出" AndAlso Now < until
                Application.DoEvents()
            Loop
            AssertLoggedOut(a)
        End Sub)
    End Sub
End Class
