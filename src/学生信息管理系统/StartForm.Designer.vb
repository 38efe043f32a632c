<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartForm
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
        Me.components = New System.ComponentModel.Container()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NormalStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowMainSTM = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperationRecordSTM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitSTM = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon
        '
        Me.NotifyIcon.ContextMenuStrip = Me.NormalStrip
        Me.NotifyIcon.Icon = System.Drawing.SystemIcons.Application
        Me.NotifyIcon.Text = "学生信息管理系统"
        Me.NotifyIcon.Visible = True
        '
        'NormalStrip
        '
        Me.NormalStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowMainSTM, Me.OperationRecordSTM, Me.ExitSTM})
        Me.NormalStrip.Name = "NormalStrip"
        Me.NormalStrip.Size = New System.Drawing.Size(137, 70)
        '
        'ShowMainSTM
        '
        Me.ShowMainSTM.Name = "ShowMainSTM"
        Me.ShowMainSTM.Size = New System.Drawing.Size(136, 22)
        Me.ShowMainSTM.Text = "显示主窗口"
        '
        'OperationRecordSTM
        '
        Me.OperationRecordSTM.Name = "OperationRecordSTM"
        Me.OperationRecordSTM.Size = New System.Drawing.Size(136, 22)
        Me.OperationRecordSTM.Text = "操作记录"
        Me.OperationRecordSTM.Visible = False
        '
        'ExitSTM
        '
        Me.ExitSTM.Name = "ExitSTM"
        Me.ExitSTM.Size = New System.Drawing.Size(136, 22)
        Me.ExitSTM.Text = "退出"
        '
        'StartForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(120, 40)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "StartForm"
        Me.Opacity = 0.0R
        Me.ShowInTaskbar = False
        Me.Text = "学生信息管理系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.NormalStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents NormalStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowMainSTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperationRecordSTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitSTM As System.Windows.Forms.ToolStripMenuItem
End Class
