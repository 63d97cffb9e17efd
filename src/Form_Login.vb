''' <summary>
''' Compares the typed password with the Password app setting; on a match it unlocks the Alarm
''' form's control groups, starts that form's login timer and hides itself.
''' </summary>
Public Class Form_Login


    Private Sub Btn_Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Accept.Click

        ' String.Equals is ordinal and case-sensitive, and a missing setting gives Nothing, which
        ' the textbox text never equals.
        If String.Equals(Me.TB_Password.Text, Configuration.ConfigurationManager.AppSettings("Password")) Then
            My.Forms.Alarm.Btn_login.BackColor = Color.Lime
            My.Forms.Alarm.Btn_login.Text = "登出"
            My.Forms.Alarm.GB_control.Enabled = True
            My.Forms.Alarm.GB_shutdown.Enabled = True
            My.Forms.Alarm.GB_Sy1.Enabled = True
            My.Forms.Alarm.GB_Sy2.Enabled = True
            My.Forms.Alarm.Timer_Login.Enabled = True
            My.Forms.Alarm.Timer_Login.Start()
            Me.Hide()
        Else
            MsgBox("密码错误", vbCritical + vbOKOnly, "系统提示")
        End If
        ' The textbox is cleared after both success and failure, so each attempt starts empty.
        TB_Password.Text = ""
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub
End Class
