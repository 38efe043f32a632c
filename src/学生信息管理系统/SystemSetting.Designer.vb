<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemSetting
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
        Me.TipsCheck = New System.Windows.Forms.CheckBox()
        Me.RunInBackCheck = New System.Windows.Forms.CheckBox()
        Me.CloseRunInBackCheck = New System.Windows.Forms.CheckBox()
        Me.CheckDel = New System.Windows.Forms.CheckBox()
        Me.CheckAddMany = New System.Windows.Forms.CheckBox()
        Me.SaveBTN = New System.Windows.Forms.Button()
        Me.CancelBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TipsCheck
        '
        Me.TipsCheck.AutoSize = True
        Me.TipsCheck.Location = New System.Drawing.Point(20, 20)
        Me.TipsCheck.Size = New System.Drawing.Size(104, 16)
        Me.TipsCheck.Text = "启动时显示提示"
        Me.TipsCheck.UseVisualStyleBackColor = True
        Me.TipsCheck.Name = "TipsCheck"
        Me.TipsCheck.TabIndex = 0
        '
        'RunInBackCheck
        '
        Me.RunInBackCheck.AutoSize = True
        Me.RunInBackCheck.Location = New System.Drawing.Point(20, 45)
        Me.RunInBackCheck.Size = New System.Drawing.Size(92, 16)
        Me.RunInBackCheck.Text = "开机后台运行"
        Me.RunInBackCheck.UseVisualStyleBackColor = True
        Me.RunInBackCheck.Name = "RunInBackCheck"
        Me.RunInBackCheck.TabIndex = 1
        '
        'CloseRunInBackCheck
        '
        Me.CloseRunInBackCheck.AutoSize = True
        Me.CloseRunInBackCheck.Location = New System.Drawing.Point(20, 70)
        Me.CloseRunInBackCheck.Size = New System.Drawing.Size(116, 16)
        Me.CloseRunInBackCheck.Text = "关闭后台运行模式"
        Me.CloseRunInBackCheck.UseVisualStyleBackColor = True
        Me.CloseRunInBackCheck.Name = "CloseRunInBackCheck"
        Me.CloseRunInBackCheck.TabIndex = 2
        '
        'CheckDel
        '
        Me.CheckDel.AutoSize = True
        Me.CheckDel.Location = New System.Drawing.Point(20, 95)
        Me.CheckDel.Size = New System.Drawing.Size(176, 16)
        Me.CheckDel.Text = "删除学生信息时写入操作记录"
        Me.CheckDel.UseVisualStyleBackColor = True
        Me.CheckDel.Name = "CheckDel"
        Me.CheckDel.TabIndex = 3
        '
        'CheckAddMany
        '
        Me.CheckAddMany.AutoSize = True
        Me.CheckAddMany.Location = New System.Drawing.Point(20, 120)
        Me.CheckAddMany.Size = New System.Drawing.Size(248, 16)
        Me.CheckAddMany.Text = "从Excel导入学生信息时写入操作记录"
        Me.CheckAddMany.UseVisualStyleBackColor = True
        Me.CheckAddMany.Name = "CheckAddMany"
        Me.CheckAddMany.TabIndex = 4
        '
        'SaveBTN
        '
        Me.SaveBTN.Location = New System.Drawing.Point(60, 150)
        Me.SaveBTN.Size = New System.Drawing.Size(75, 28)
        Me.SaveBTN.Text = "保存"
        Me.SaveBTN.UseVisualStyleBackColor = True
        Me.SaveBTN.Name = "SaveBTN"
        Me.SaveBTN.TabIndex = 5
        '
        'CancelBTN
        '
        Me.CancelBTN.Location = New System.Drawing.Point(160, 150)
        Me.CancelBTN.Size = New System.Drawing.Size(75, 28)
        Me.CancelBTN.Text = "取消"
        Me.CancelBTN.UseVisualStyleBackColor = True
        Me.CancelBTN.Name = "CancelBTN"
        Me.CancelBTN.TabIndex = 6
        '
        'SystemSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.SaveBTN
        Me.CancelButton = Me.CancelBTN
        Me.ClientSize = New System.Drawing.Size(300, 195)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "系统设置"
        Me.Controls.Add(Me.CancelBTN)
        Me.Controls.Add(Me.SaveBTN)
        Me.Controls.Add(Me.CheckAddMany)
        Me.Controls.Add(Me.CheckDel)
        Me.Controls.Add(Me.CloseRunInBackCheck)
        Me.Controls.Add(Me.RunInBackCheck)
        Me.Controls.Add(Me.TipsCheck)
        Me.Name = "SystemSetting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TipsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents RunInBackCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CloseRunInBackCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CheckDel As System.Windows.Forms.CheckBox
    Friend WithEvents CheckAddMany As System.Windows.Forms.CheckBox
    Friend WithEvents SaveBTN As System.Windows.Forms.Button
    Friend WithEvents CancelBTN As System.Windows.Forms.Button
End Class
