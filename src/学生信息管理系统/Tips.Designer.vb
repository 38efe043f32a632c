<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tips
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
        Me.TipsLabel = New System.Windows.Forms.Label()
        Me.OKBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TipsLabel
        '
        Me.TipsLabel.Location = New System.Drawing.Point(20, 20)
        Me.TipsLabel.Size = New System.Drawing.Size(300, 80)
        Me.TipsLabel.Text = "欢迎使用学生信息管理系统！" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "学生信息、考勤记录和Excel导入导出在【学生信息管理】中；用户、操作记录和设置在【系统管理】中。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "在【系统设置】中可以关闭本提示。"
        Me.TipsLabel.Name = "TipsLabel"
        Me.TipsLabel.TabIndex = 0
        '
        'OKBTN
        '
        Me.OKBTN.Location = New System.Drawing.Point(130, 110)
        Me.OKBTN.Size = New System.Drawing.Size(75, 28)
        Me.OKBTN.Text = "确定"
        Me.OKBTN.UseVisualStyleBackColor = True
        Me.OKBTN.Name = "OKBTN"
        Me.OKBTN.TabIndex = 1
        '
        'Tips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.OKBTN
        Me.CancelButton = Me.OKBTN
        Me.ClientSize = New System.Drawing.Size(340, 150)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "提示"
        Me.Controls.Add(Me.OKBTN)
        Me.Controls.Add(Me.TipsLabel)
        Me.Name = "Tips"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TipsLabel As System.Windows.Forms.Label
    Friend WithEvents OKBTN As System.Windows.Forms.Button
End Class
