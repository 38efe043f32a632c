<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserLock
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
        Me.LockPassword = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ReLockPassword = New System.Windows.Forms.TextBox()
        Me.LockBTN = New System.Windows.Forms.Button()
        Me.CancelBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.Text = "锁定密码："
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'LockPassword
        '
        Me.LockPassword.Location = New System.Drawing.Point(90, 20)
        Me.LockPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.LockPassword.Size = New System.Drawing.Size(150, 21)
        Me.LockPassword.Name = "LockPassword"
        Me.LockPassword.TabIndex = 1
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
        'ReLockPassword
        '
        Me.ReLockPassword.Location = New System.Drawing.Point(90, 53)
        Me.ReLockPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.ReLockPassword.Size = New System.Drawing.Size(150, 21)
        Me.ReLockPassword.Name = "ReLockPassword"
        Me.ReLockPassword.TabIndex = 3
        '
        'LockBTN
        '
        Me.LockBTN.Location = New System.Drawing.Point(55, 90)
        Me.LockBTN.Size = New System.Drawing.Size(75, 28)
        Me.LockBTN.Text = "锁定"
        Me.LockBTN.UseVisualStyleBackColor = True
        Me.LockBTN.Name = "LockBTN"
        Me.LockBTN.TabIndex = 4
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
        'UserLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.LockBTN
        Me.CancelButton = Me.CancelBTN
        Me.ClientSize = New System.Drawing.Size(280, 135)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "系统锁定"
        Me.Controls.Add(Me.CancelBTN)
        Me.Controls.Add(Me.LockBTN)
        Me.Controls.Add(Me.ReLockPassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LockPassword)
        Me.Controls.Add(Me.Label1)
        Me.Name = "UserLock"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LockPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ReLockPassword As System.Windows.Forms.TextBox
    Friend WithEvents LockBTN As System.Windows.Forms.Button
    Friend WithEvents CancelBTN As System.Windows.Forms.Button
End Class
