<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.User = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ChangeUserBTN = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StudentGroup = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ADD = New System.Windows.Forms.ImageList(Me.components)
        Me.library = New System.Windows.Forms.ImageList(Me.components)
        Me.Filter = New System.Windows.Forms.ImageList(Me.components)
        Me.LOGIN = New System.Windows.Forms.ImageList(Me.components)
        Me.help = New System.Windows.Forms.ImageList(Me.components)
        Me.SystemGroup = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.UserImage = New System.Windows.Forms.ImageList(Me.components)
        Me.Record = New System.Windows.Forms.ImageList(Me.components)
        Me.Setting = New System.Windows.Forms.ImageList(Me.components)
        Me.Lock = New System.Windows.Forms.ImageList(Me.components)
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.StudentGroup.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SystemGroup.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.User, Me.ChangeUserBTN, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 376)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(430, 26)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(92, 21)
        Me.ToolStripStatusLabel1.Text = "当前登陆用户："
        '
        'User
        '
        Me.User.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.User.Name = "User"
        Me.User.Size = New System.Drawing.Size(44, 21)
        Me.User.Text = "None"
        '
        'ChangeUserBTN
        '
        Me.ChangeUserBTN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ChangeUserBTN.Name = "ChangeUserBTN"
        Me.ChangeUserBTN.ShowDropDownArrow = False
        Me.ChangeUserBTN.Size = New System.Drawing.Size(60, 24)
        Me.ChangeUserBTN.Text = "切换用户"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(4, 21)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(76, 21)
        Me.ToolStripStatusLabel4.Text = "                 "
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(147, 21)
        Me.ToolStripStatusLabel3.Text = "Copyright©OBDEZO™"
        '
        'StudentGroup
        '
        Me.StudentGroup.BackColor = System.Drawing.Color.Transparent
        Me.StudentGroup.Controls.Add(Me.FlowLayoutPanel1)
        Me.StudentGroup.Location = New System.Drawing.Point(12, 12)
        Me.StudentGroup.Name = "StudentGroup"
        Me.StudentGroup.Size = New System.Drawing.Size(405, 212)
        Me.StudentGroup.TabIndex = 3
        Me.StudentGroup.TabStop = False
        Me.StudentGroup.Text = "学生信息管理"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Button1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button10)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(399, 192)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'ADD
        '
        Me.ADD.ImageStream = CType(resources.GetObject("ADD.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ADD.TransparentColor = System.Drawing.Color.Transparent
        Me.ADD.Images.SetKeyName(0, "20120718060305399_easyicon_cn_128.png")
        Me.ADD.Images.SetKeyName(1, "20120718060323357_easyicon_cn_512.png")
        Me.ADD.Images.SetKeyName(2, "201207180636195_easyicon_cn_128.png")
        Me.ADD.Images.SetKeyName(3, "20120802075419687_easyicon_cn_48.ico")
        '
        'library
        '
        Me.library.ImageStream = CType(resources.GetObject("library.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.library.TransparentColor = System.Drawing.Color.Transparent
        Me.library.Images.SetKeyName(0, "20120718060941398_easyicon_cn_256.png")
        Me.library.Images.SetKeyName(1, "20120718060946696_easyicon_cn_128.png")
        Me.library.Images.SetKeyName(2, "20120718060951682_easyicon_cn_512.png")
        Me.library.Images.SetKeyName(3, "20120718060956679_easyicon_cn_128.png")
        '
        'Filter
        '
        Me.Filter.ImageStream = CType(resources.GetObject("Filter.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Filter.TransparentColor = System.Drawing.Color.Transparent
        Me.Filter.Images.SetKeyName(0, "20120718062043689_easyicon_cn_256.png")
        Me.Filter.Images.SetKeyName(1, "20120718062313507_easyicon_cn_128.png")
        Me.Filter.Images.SetKeyName(2, "20120718062751430_easyicon_cn_128.png")
        '
        'LOGIN
        '
        Me.LOGIN.ImageStream = CType(resources.GetObject("LOGIN.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LOGIN.TransparentColor = System.Drawing.Color.Transparent
        Me.LOGIN.Images.SetKeyName(0, "20120718063508782_easyicon_cn_256.png")
        '
        'help
        '
        Me.help.ImageStream = CType(resources.GetObject("help.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.help.TransparentColor = System.Drawing.Color.Transparent
        Me.help.Images.SetKeyName(0, "20120718065807697_easyicon_cn_128.png")
        Me.help.Images.SetKeyName(1, "20120718065835473_easyicon_cn_128.png")
        Me.help.Images.SetKeyName(2, "20120809080621594_easyicon_cn_128.png")
        '
        'SystemGroup
        '
        Me.SystemGroup.BackColor = System.Drawing.Color.Transparent
        Me.SystemGroup.Controls.Add(Me.FlowLayoutPanel2)
        Me.SystemGroup.Location = New System.Drawing.Point(12, 230)
        Me.SystemGroup.Name = "SystemGroup"
        Me.SystemGroup.Size = New System.Drawing.Size(405, 143)
        Me.SystemGroup.TabIndex = 5
        Me.SystemGroup.TabStop = False
        Me.SystemGroup.Text = "系统管理"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Button6)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button7)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button8)
        Me.FlowLayoutPanel2.Controls.Add(Me.Button9)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 17)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(399, 123)
        Me.FlowLayoutPanel2.TabIndex = 0
        '
        'UserImage
        '
        Me.UserImage.ImageStream = CType(resources.GetObject("UserImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.UserImage.TransparentColor = System.Drawing.Color.Transparent
        Me.UserImage.Images.SetKeyName(0, "2012071806492839_easyicon_cn_256.png")
        Me.UserImage.Images.SetKeyName(1, "20120718064931114_easyicon_cn_128.png")
        Me.UserImage.Images.SetKeyName(2, "20120718064936318_easyicon_cn_128.png")
        '
        'Record
        '
        Me.Record.ImageStream = CType(resources.GetObject("Record.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Record.TransparentColor = System.Drawing.Color.Transparent
        Me.Record.Images.SetKeyName(0, "20120718065137926_easyicon_cn_128.png")
        Me.Record.Images.SetKeyName(1, "20120718065235154_easyicon_cn_315.png")
        Me.Record.Images.SetKeyName(2, "20120718065239510_easyicon_cn_128.png")
        '
        'Setting
        '
        Me.Setting.ImageStream = CType(resources.GetObject("Setting.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Setting.TransparentColor = System.Drawing.Color.Transparent
        Me.Setting.Images.SetKeyName(0, "20120718065409442_easyicon_cn_96.png")
        Me.Setting.Images.SetKeyName(1, "20120718065412813_easyicon_cn_128.png")
        '
        'Lock
        '
        Me.Lock.ImageStream = CType(resources.GetObject("Lock.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Lock.TransparentColor = System.Drawing.Color.Transparent
        Me.Lock.Images.SetKeyName(0, "20120718065554353_easyicon_cn_128.png")
        Me.Lock.Images.SetKeyName(1, "20120718065556394_easyicon_cn_256.png")
        Me.Lock.Images.SetKeyName(2, "20120718065616879_easyicon_cn_128.png")
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.ImageIndex = 2
        Me.Button6.ImageList = Me.UserImage
        Me.Button6.Location = New System.Drawing.Point(3, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(190, 54)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = " 用户管理"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.ImageIndex = 2
        Me.Button7.ImageList = Me.Record
        Me.Button7.Location = New System.Drawing.Point(199, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(190, 54)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = " 操作记录"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.ImageIndex = 0
        Me.Button8.ImageList = Me.Setting
        Me.Button8.Location = New System.Drawing.Point(3, 63)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(190, 54)
        Me.Button8.TabIndex = 6
        Me.Button8.Text = " 系统设置"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.ImageIndex = 1
        Me.Button9.ImageList = Me.Lock
        Me.Button9.Location = New System.Drawing.Point(199, 63)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(190, 54)
        Me.Button9.TabIndex = 7
        Me.Button9.Text = " 系统锁定"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImageIndex = 0
        Me.Button1.ImageList = Me.ADD
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(190, 54)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "添加学生信息"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.ImageIndex = 3
        Me.Button2.ImageList = Me.ADD
        Me.Button2.Location = New System.Drawing.Point(199, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(190, 54)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "     从Excel导入学生信息"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.ImageIndex = 2
        Me.Button3.ImageList = Me.library
        Me.Button3.Location = New System.Drawing.Point(3, 63)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(190, 54)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "  进入学生信息库"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.ImageIndex = 2
        Me.Button4.ImageList = Me.Filter
        Me.Button4.Location = New System.Drawing.Point(199, 63)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(190, 54)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = " 学生信息筛选"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.ImageIndex = 0
        Me.Button5.ImageList = Me.LOGIN
        Me.Button5.Location = New System.Drawing.Point(3, 123)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(190, 54)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = " 学生考勤记录"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.ImageIndex = 2
        Me.Button10.ImageList = Me.help
        Me.Button10.Location = New System.Drawing.Point(199, 123)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(190, 54)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "        清除Excel进程（慎用）"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(430, 402)
        Me.Controls.Add(Me.SystemGroup)
        Me.Controls.Add(Me.StudentGroup)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(446, 440)
        Me.MinimumSize = New System.Drawing.Size(446, 440)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "学生信息管理系统"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.StudentGroup.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.SystemGroup.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents User As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ChangeUserBTN As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StudentGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ADD As System.Windows.Forms.ImageList
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents library As System.Windows.Forms.ImageList
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Filter As System.Windows.Forms.ImageList
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents LOGIN As System.Windows.Forms.ImageList
    Friend WithEvents SystemGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents UserImage As System.Windows.Forms.ImageList
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Record As System.Windows.Forms.ImageList
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Setting As System.Windows.Forms.ImageList
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents help As System.Windows.Forms.ImageList
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Lock As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel

End Class
