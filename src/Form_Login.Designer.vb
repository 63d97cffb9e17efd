<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Login
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Btn_Accept = New System.Windows.Forms.Button
        Me.Lb_Password = New System.Windows.Forms.Label
        Me.TB_Password = New System.Windows.Forms.TextBox
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Btn_Accept
        '
        Me.Btn_Accept.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Accept.Location = New System.Drawing.Point(45, 83)
        Me.Btn_Accept.Name = "Btn_Accept"
        Me.Btn_Accept.Size = New System.Drawing.Size(89, 33)
        Me.Btn_Accept.TabIndex = 1
        Me.Btn_Accept.Text = "确定"
        Me.Btn_Accept.UseVisualStyleBackColor = True
        '
        'Lb_Password
        '
        Me.Lb_Password.AutoSize = True
        Me.Lb_Password.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lb_Password.Location = New System.Drawing.Point(41, 41)
        Me.Lb_Password.Name = "Lb_Password"
        Me.Lb_Password.Size = New System.Drawing.Size(66, 19)
        Me.Lb_Password.TabIndex = 2
        Me.Lb_Password.Text = "密码："
        '
        'TB_Password
        '
        Me.TB_Password.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TB_Password.Location = New System.Drawing.Point(113, 36)
        Me.TB_Password.Name = "TB_Password"
        Me.TB_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TB_Password.Size = New System.Drawing.Size(127, 29)
        Me.TB_Password.TabIndex = 0
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Cancel.Location = New System.Drawing.Point(151, 83)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(89, 33)
        Me.Btn_Cancel.TabIndex = 3
        Me.Btn_Cancel.Text = "取消"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Form_Login
        '
        Me.AcceptButton = Me.Btn_Accept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(280, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.TB_Password)
        Me.Controls.Add(Me.Lb_Password)
        Me.Controls.Add(Me.Btn_Accept)
        Me.DoubleBuffered = True
        Me.Name = "Form_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "登录界面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Accept As System.Windows.Forms.Button
    Friend WithEvents Lb_Password As System.Windows.Forms.Label
    Friend WithEvents TB_Password As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
End Class
