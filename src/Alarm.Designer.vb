<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alarm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Btn_login = New System.Windows.Forms.Button
        Me.GB_control = New System.Windows.Forms.GroupBox
        Me.GB_shutdown = New System.Windows.Forms.GroupBox
        Me.GB_Sy1 = New System.Windows.Forms.GroupBox
        Me.GB_Sy2 = New System.Windows.Forms.GroupBox
        Me.Timer_Login = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Btn_login
        '
        Me.Btn_login.Location = New System.Drawing.Point(12, 12)
        Me.Btn_login.Size = New System.Drawing.Size(89, 33)
        Me.Btn_login.Text = "登录"
        Me.Btn_login.UseVisualStyleBackColor = True
        '
        'GB_control
        '
        Me.GB_control.Enabled = False
        Me.GB_control.Location = New System.Drawing.Point(12, 60)
        Me.GB_control.Size = New System.Drawing.Size(200, 100)
        Me.GB_control.Text = "控制"
        '
        'GB_shutdown
        '
        Me.GB_shutdown.Enabled = False
        Me.GB_shutdown.Location = New System.Drawing.Point(228, 60)
        Me.GB_shutdown.Size = New System.Drawing.Size(200, 100)
        Me.GB_shutdown.Text = "关机"
        '
        'GB_Sy1
        '
        Me.GB_Sy1.Enabled = False
        Me.GB_Sy1.Location = New System.Drawing.Point(12, 176)
        Me.GB_Sy1.Size = New System.Drawing.Size(200, 100)
        Me.GB_Sy1.Text = "系统1"
        '
        'GB_Sy2
        '
        Me.GB_Sy2.Enabled = False
        Me.GB_Sy2.Location = New System.Drawing.Point(228, 176)
        Me.GB_Sy2.Size = New System.Drawing.Size(200, 100)
        Me.GB_Sy2.Text = "系统2"
        '
        'Timer_Login
        '
        Me.Timer_Login.Interval = 300000
        '
        'Alarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 288)
        Me.Controls.Add(Me.GB_Sy2)
        Me.Controls.Add(Me.GB_Sy1)
        Me.Controls.Add(Me.GB_shutdown)
        Me.Controls.Add(Me.GB_control)
        Me.Controls.Add(Me.Btn_login)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "报警"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_login As System.Windows.Forms.Button
    Friend WithEvents GB_control As System.Windows.Forms.GroupBox
    Friend WithEvents GB_shutdown As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Sy1 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_Sy2 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer_Login As System.Windows.Forms.Timer
End Class
