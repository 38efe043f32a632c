<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddInfo_Many_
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddInfo_Many_))
        Me.GiveUp = New System.Windows.Forms.Button()
        Me.Inport = New System.Windows.Forms.Button()
        Me.SelectExcelFile = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.InportProgress = New System.Windows.Forms.ProgressBar()
        Me.IsFileSelected = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.InportExcelList = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.KillAllExcelProcess = New System.Windows.Forms.CheckBox()
        Me.IsFileSelected.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GiveUp
        '
        Me.GiveUp.Location = New System.Drawing.Point(80, 3)
        Me.GiveUp.Name = "GiveUp"
        Me.GiveUp.Size = New System.Drawing.Size(71, 37)
        Me.GiveUp.TabIndex = 4
        Me.GiveUp.Text = "退出"
        Me.GiveUp.UseVisualStyleBackColor = True
        '
        'Inport
        '
        Me.Inport.Enabled = False
        Me.Inport.Location = New System.Drawing.Point(3, 3)
        Me.Inport.Name = "Inport"
        Me.Inport.Size = New System.Drawing.Size(71, 37)
        Me.Inport.TabIndex = 3
        Me.Inport.Text = "开始导入"
        Me.Inport.UseVisualStyleBackColor = True
        '
        'SelectExcelFile
        '
        Me.SelectExcelFile.Image = My.Resources.Resources._20120802075430198_easyicon_cn_16
        Me.SelectExcelFile.Location = New System.Drawing.Point(12, 12)
        Me.SelectExcelFile.Name = "SelectExcelFile"
        Me.SelectExcelFile.Size = New System.Drawing.Size(109, 26)
        Me.SelectExcelFile.TabIndex = 0
        Me.SelectExcelFile.Text = "选择Excel文件"
        Me.SelectExcelFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SelectExcelFile.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Excel文件(*.xls)|*.xls"
        '
        'InportProgress
        '
        Me.InportProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InportProgress.Location = New System.Drawing.Point(3, 17)
        Me.InportProgress.Name = "InportProgress"
        Me.InportProgress.Size = New System.Drawing.Size(298, 18)
        Me.InportProgress.TabIndex = 8
        Me.InportProgress.Visible = False
        '
        'IsFileSelected
        '
        Me.IsFileSelected.Controls.Add(Me.InportProgress)
        Me.IsFileSelected.Location = New System.Drawing.Point(12, 44)
        Me.IsFileSelected.Name = "IsFileSelected"
        Me.IsFileSelected.Size = New System.Drawing.Size(304, 38)
        Me.IsFileSelected.TabIndex = 9
        Me.IsFileSelected.TabStop = False
        Me.IsFileSelected.Text = "未选定文件"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Inport)
        Me.FlowLayoutPanel1.Controls.Add(Me.GiveUp)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(84, 234)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(155, 44)
        Me.FlowLayoutPanel1.TabIndex = 10
        '
        'InportExcelList
        '
        Me.InportExcelList.BackColor = System.Drawing.SystemColors.InfoText
        Me.InportExcelList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InportExcelList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InportExcelList.ForeColor = System.Drawing.Color.Lime
        Me.InportExcelList.FormattingEnabled = True
        Me.InportExcelList.ItemHeight = 12
        Me.InportExcelList.Items.AddRange(New Object() {"准备就绪，等待导入数据"})
        Me.InportExcelList.Location = New System.Drawing.Point(3, 17)
        Me.InportExcelList.Name = "InportExcelList"
        Me.InportExcelList.Size = New System.Drawing.Size(298, 120)
        Me.InportExcelList.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.InportExcelList)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 140)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "导入详细过程"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.KillAllExcelProcess)
        Me.GroupBox2.Location = New System.Drawing.Point(127, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 34)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "导入选项"
        '
        'KillAllExcelProcess
        '
        Me.KillAllExcelProcess.AutoSize = True
        Me.KillAllExcelProcess.Location = New System.Drawing.Point(6, 14)
        Me.KillAllExcelProcess.Name = "KillAllExcelProcess"
        Me.KillAllExcelProcess.Size = New System.Drawing.Size(162, 16)
        Me.KillAllExcelProcess.TabIndex = 0
        Me.KillAllExcelProcess.Text = "完成后结束所有Excel进程"
        Me.KillAllExcelProcess.UseVisualStyleBackColor = True
        '
        'AddInfo_Many_
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 290)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.IsFileSelected)
        Me.Controls.Add(Me.SelectExcelFile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddInfo_Many_"
        Me.Text = "从Excel导入学生信息"
        Me.IsFileSelected.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SelectExcelFile As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GiveUp As System.Windows.Forms.Button
    Friend WithEvents Inport As System.Windows.Forms.Button
    Friend WithEvents InportProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents IsFileSelected As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents InportExcelList As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents KillAllExcelProcess As System.Windows.Forms.CheckBox
End Class
