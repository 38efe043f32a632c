<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttenceRecordDisplay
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AttenceRecordDisplay))
        Me.AttenceRecordDataGridView = New System.Windows.Forms.DataGridView()
        Me.导出至ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        CType(Me.AttenceRecordDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AttenceRecordDataGridView
        '
        Me.AttenceRecordDataGridView.AllowUserToAddRows = False
        Me.AttenceRecordDataGridView.AllowUserToDeleteRows = False
        Me.AttenceRecordDataGridView.AllowUserToResizeRows = False
        Me.AttenceRecordDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.AttenceRecordDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AttenceRecordDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AttenceRecordDataGridView.Location = New System.Drawing.Point(0, 25)
        Me.AttenceRecordDataGridView.Name = "AttenceRecordDataGridView"
        Me.AttenceRecordDataGridView.ReadOnly = True
        Me.AttenceRecordDataGridView.RowHeadersVisible = False
        Me.AttenceRecordDataGridView.RowTemplate.Height = 23
        Me.AttenceRecordDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AttenceRecordDataGridView.Size = New System.Drawing.Size(328, 275)
        Me.AttenceRecordDataGridView.TabIndex = 3
        '
        '导出至ExcelToolStripMenuItem
        '
        Me.导出至ExcelToolStripMenuItem.Image = My.Resources.Resources._20120802075419687_easyicon_cn_48
        Me.导出至ExcelToolStripMenuItem.Name = "导出至ExcelToolStripMenuItem"
        Me.导出至ExcelToolStripMenuItem.Size = New System.Drawing.Size(101, 21)
        Me.导出至ExcelToolStripMenuItem.Text = "导出至Excel"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.导出至ExcelToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(328, 25)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AttenceRecordDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 300)
        Me.Controls.Add(Me.AttenceRecordDataGridView)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "AttenceRecordDisplay"
        Me.Text = "AttenceRecordDisplay"
        CType(Me.AttenceRecordDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AttenceRecordDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents 导出至ExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
End Class
