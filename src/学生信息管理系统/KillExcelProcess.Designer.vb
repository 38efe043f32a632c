<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KillExcelProcess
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
        Me.WarnLabel = New System.Windows.Forms.Label()
        Me.OKBTN = New System.Windows.Forms.Button()
        Me.CancelBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'WarnLabel
        '
        Me.WarnLabel.Location = New System.Drawing.Point(20, 20)
        Me.WarnLabel.Size = New System.Drawing.Size(290, 50)
        Me.WarnLabel.Text = "将结束本机所有名为EXCEL的进程，未保存的Excel文档会丢失！确定要继续吗？"
        Me.WarnLabel.Name = "WarnLabel"
        Me.WarnLabel.TabIndex = 0
        '
        'OKBTN
        '
        Me.OKBTN.Location = New System.Drawing.Point(70, 80)
        Me.OKBTN.Size = New System.Drawing.Size(75, 28)
        Me.OKBTN.Text = "确定"
        Me.OKBTN.UseVisualStyleBackColor = True
        Me.OKBTN.Name = "OKBTN"
        Me.OKBTN.TabIndex = 1
        '
        'CancelBTN
        '
        Me.CancelBTN.Location = New System.Drawing.Point(170, 80)
        Me.CancelBTN.Size = New System.Drawing.Size(75, 28)
        Me.CancelBTN.Text = "取消"
        Me.CancelBTN.UseVisualStyleBackColor = True
        Me.CancelBTN.Name = "CancelBTN"
        Me.CancelBTN.TabIndex = 2
        '
        'KillExcelProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBTN
        Me.ClientSize = New System.Drawing.Size(320, 125)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "清除Excel进程"
        Me.Controls.Add(Me.CancelBTN)
        Me.Controls.Add(Me.OKBTN)
        Me.Controls.Add(Me.WarnLabel)
        Me.Name = "KillExcelProcess"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WarnLabel As System.Windows.Forms.Label
    Friend WithEvents OKBTN As System.Windows.Forms.Button
    Friend WithEvents CancelBTN As System.Windows.Forms.Button
End Class
