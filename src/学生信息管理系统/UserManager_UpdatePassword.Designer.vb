<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserManager_UpdatePassword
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NewPassword = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RePassword = New System.Windows.Forms.TextBox()
        Me.OKBTN = New System.Windows.Forms.Button()
        Me.CancelBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.Text = "新密码："
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'NewPassword
        '
        Me.NewPassword.Location = New System.Drawing.Point(90, 20)
        Me.NewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.NewPassword.Size = New System.Drawing.Size(150, 21)
        Me.NewPassword.Name = "NewPassword"
        Me.NewPassword.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 56)
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.Text = "确认密码："
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'RePassword
        '
        Me.RePassword.Location = New System.Drawing.Point(90, 53)
        Me.RePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.RePassword.Size = New System.Drawing.Size(150, 21)
        Me.RePassword.Name = "RePassword"
        Me.RePassword.TabIndex = 3
        '
        'OKBTN
        '
        Me.OKBTN.Location = New System.Drawing.Point(55, 90)
        Me.OKBTN.Size = New System.Drawing.Size(75, 28)
        Me.OKBTN.Text = "确定"
        Me.OKBTN.UseVisualStyleBackColor = True
        Me.OKBTN.Name = "OKBTN"
        Me.OKBTN.TabIndex = 4
        '
        'CancelBTN
        '
        Me.CancelBTN.Location = New System.Drawing.Point(155, 90)
        Me.CancelBTN.Size = New System.Drawing.Size(75, 28)
        Me.CancelBTN.Text = "取消"
        Me.CancelBTN.UseVisualStyleBackColor = True
        Me.CancelBTN.Name = "CancelBTN"
        Me.CancelBTN.TabIndex = 5
        '
        'UserManager_UpdatePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.OKBTN
        Me.CancelButton = Me.CancelBTN
        Me.ClientSize = New System.Drawing.Size(280, 135)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "修改密码"
        Me.Controls.Add(Me.CancelBTN)
        Me.Controls.Add(Me.OKBTN)
        Me.Controls.Add(Me.RePassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NewPassword)
        Me.Controls.Add(Me.Label1)
        Me.Name = "UserManager_UpdatePassword"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NewPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RePassword As System.Windows.Forms.TextBox
    Friend WithEvents OKBTN As System.Windows.Forms.Button
    Friend WithEvents CancelBTN As System.Windows.Forms.Button
End Class
