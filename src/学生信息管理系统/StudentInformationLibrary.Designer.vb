<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudentInformationLibrary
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StudentInformationLibrary))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Search = New System.Windows.Forms.TextBox()
        Me.StudentInformationDataGridView = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示该学生详细信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑选中学生信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除该学生信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.StudentInformationDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 278)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(517, 23)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(236, 18)
        Me.ToolStripStatusLabel1.Text = "                                                         "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.ShowDropDownArrow = False
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(36, 21)
        Me.ToolStripStatusLabel2.Text = "搜索"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(0, 18)
        '
        'Search
        '
        Me.Search.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Search.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.Search.Location = New System.Drawing.Point(0, 280)
        Me.Search.Name = "Search"
        Me.Search.Size = New System.Drawing.Size(234, 21)
        Me.Search.TabIndex = 1
        Me.Search.TabStop = False
        Me.Search.Text = "请在此输入学生学号或姓名进行快速查询"
        '
        'StudentInformationDataGridView
        '
        Me.StudentInformationDataGridView.AllowUserToAddRows = False
        Me.StudentInformationDataGridView.AllowUserToDeleteRows = False
        Me.StudentInformationDataGridView.AllowUserToResizeRows = False
        Me.StudentInformationDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.StudentInformationDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StudentInformationDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        Me.StudentInformationDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StudentInformationDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.StudentInformationDataGridView.MultiSelect = False
        Me.StudentInformationDataGridView.Name = "StudentInformationDataGridView"
        Me.StudentInformationDataGridView.ReadOnly = True
        Me.StudentInformationDataGridView.RowHeadersVisible = False
        Me.StudentInformationDataGridView.RowTemplate.Height = 23
        Me.StudentInformationDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StudentInformationDataGridView.Size = New System.Drawing.Size(517, 278)
        Me.StudentInformationDataGridView.TabIndex = 2
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示该学生详细信息ToolStripMenuItem, Me.编辑选中学生信息ToolStripMenuItem, Me.删除该学生信息ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(185, 70)
        '
        '显示该学生详细信息ToolStripMenuItem
        '
        Me.显示该学生详细信息ToolStripMenuItem.Name = "显示该学生详细信息ToolStripMenuItem"
        Me.显示该学生详细信息ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.显示该学生详细信息ToolStripMenuItem.Text = "显示该学生详细信息"
        '
        '编辑选中学生信息ToolStripMenuItem
        '
        Me.编辑选中学生信息ToolStripMenuItem.Name = "编辑选中学生信息ToolStripMenuItem"
        Me.编辑选中学生信息ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.编辑选中学生信息ToolStripMenuItem.Text = "编辑该学生信息"
        '
        '删除该学生信息ToolStripMenuItem
        '
        Me.删除该学生信息ToolStripMenuItem.Name = "删除该学生信息ToolStripMenuItem"
        Me.删除该学生信息ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.删除该学生信息ToolStripMenuItem.Text = "删除该学生信息"
        '
        'StudentInformationLibrary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 301)
        Me.Controls.Add(Me.StudentInformationDataGridView)
        Me.Controls.Add(Me.Search)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StudentInformationLibrary"
        Me.Text = "学生信息库"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.StudentInformationDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Search As System.Windows.Forms.TextBox
    Friend WithEvents StudentInformationDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示该学生详细信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 编辑选中学生信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除该学生信息ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
