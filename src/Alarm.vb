''' <summary>
''' The form's one button either opens Form_Login or, when its text reads 登出, logs out. Logout also
''' runs on every Timer_Login tick. It restores the button's default colour and 登录 text, disables
''' the four group boxes and stops the timer.
''' </summary>
Public Class Alarm

    Private Sub Btn_login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_login.Click
        ' The button text is the only logged-in flag here, so changing this literal breaks the
        ' toggle.
        If Btn_login.Text = "登出" Then
            Logout()
        Else
            My.Forms.Form_Login.Show()
        End If
    End Sub

    Private Sub Timer_Login_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Login.Tick
        Logout()
    End Sub

    ''' <summary>
    ''' Undoes what Form_Login unlocks; shared by the 登出 button and Timer_Login's automatic log-out.
    ''' </summary>
    Private Sub Logout()
        Btn_login.ResetBackColor()
        Btn_login.UseVisualStyleBackColor = True
        Btn_login.Text = "登录"
        GB_control.Enabled = False
        GB_shutdown.Enabled = False
        GB_Sy1.Enabled = False
        GB_Sy2.Enabled = False
        Timer_Login.Stop()
    End Sub
End Class
