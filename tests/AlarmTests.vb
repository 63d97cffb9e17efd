Imports Xunit

' Each test starts the program as its application framework does, on a thread of its own (so with
' its own My.Forms), and runs its job there once the message loop runs.
Public Class AlarmTests
    Private failure As Exception

    Private Sub Run(job As Action(Of Global.Alarm.Alarm))
        Dim thread As New Threading.Thread(
            Sub()
                Later(Sub()
                    job(Forms.Alarm)
                    Application.Exit()
                End Sub)
                Global.Alarm.My.Application.Run({})
            End Sub) With {.IsBackground = True}
        thread.Start()
        Dim ended = thread.Join(10000)
        If failure IsNot Nothing Then Throw failure
        Assert.True(ended, "the program hangs")
    End Sub

    ' Runs action as soon as the message loop waits again, also inside a message box.
    Private Sub Later(action As Action)
        Dim timer As New Timer With {.Interval = 1}
        AddHandler timer.Tick, Sub()
            timer.Stop()
            Try
                action()
            Catch ex As Exception
                failure = If(failure, ex)
                Application.Exit()
            End Try
        End Sub
        timer.Start()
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
End Class
