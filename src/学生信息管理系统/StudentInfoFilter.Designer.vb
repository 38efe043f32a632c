<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudentInfoFilter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StudentInfoFilter))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Search = New System.Windows.Forms.Button
        Me.Party = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.InClass = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Grade = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Dormitory = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Nation = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Sex = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 313)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Location = New System.Drawing.Point(-1, 251)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 61)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Search)
        Me.GroupBox1.Controls.Add(Me.Party)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.InClass)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Grade)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Dormitory)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Nation)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Sex)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 247)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "请选择筛选条件"
        '
        'Search
        '
        Me.Search.Location = New System.Drawing.Point(53, 210)
        Me.Search.Name = "Search"
        Me.Search.Size = New System.Drawing.Size(81, 31)
        Me.Search.TabIndex = 79
        Me.Search.Text = "搜索"
        Me.Search.UseVisualStyleBackColor = True
        '
        'Party
        '
        Me.Party.FormattingEnabled = True
        Me.Party.Items.AddRange(New Object() {"不限", "群众", "共青团员", "中共预备党员", "中共党员", "民革党员", "民盟盟员", "民建会员", "民进会员", "农工党党员", "致公党党员", "九三学社社员", "台盟盟员", "无党派民主人士"})
        Me.Party.Location = New System.Drawing.Point(64, 184)
        Me.Party.Name = "Party"
        Me.Party.Size = New System.Drawing.Size(96, 20)
        Me.Party.TabIndex = 78
        Me.Party.Text = "不限"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "政治面貌："
        '
        'InClass
        '
        Me.InClass.Location = New System.Drawing.Point(39, 150)
        Me.InClass.Name = "InClass"
        Me.InClass.Size = New System.Drawing.Size(121, 21)
        Me.InClass.TabIndex = 9
        Me.InClass.Text = "不限"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "班级："
        '
        'Grade
        '
        Me.Grade.Location = New System.Drawing.Point(39, 118)
        Me.Grade.Name = "Grade"
        Me.Grade.Size = New System.Drawing.Size(121, 21)
        Me.Grade.TabIndex = 7
        Me.Grade.Text = "不限"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "年级："
        '
        'Dormitory
        '
        Me.Dormitory.Location = New System.Drawing.Point(53, 87)
        Me.Dormitory.Name = "Dormitory"
        Me.Dormitory.Size = New System.Drawing.Size(107, 21)
        Me.Dormitory.TabIndex = 5
        Me.Dormitory.Text = "不限"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "宿舍号："
        '
        'Nation
        '
        Me.Nation.FormattingEnabled = True
        Me.Nation.Items.AddRange(New Object() {"不限", "汉族", "壮族", "藏族", "瑶族" & Global.Microsoft.VisualBasic.ChrW(65279), "侗族" & Global.Microsoft.VisualBasic.ChrW(65279), "苗族", "回族", "京族", "怒族" & Global.Microsoft.VisualBasic.ChrW(65279), "彝族", "羌族", "傣族", "土族", "佤族", "水族", "白族", "满族", "黎族", "畲族", "阿昌族", "傈僳族", "高山族", "珞巴族", "保安族", "仡佬族", "布朗族", "哈尼族", "毛南族" & Global.Microsoft.VisualBasic.ChrW(65279), "土家族", "布依族", "门巴族", "朝鲜族", "蒙古族", "赫哲族", "仫佬族", "德昂族", "基诺族", "纳西族", "锡伯族", "东乡族", "景颇族", "普米族", "独龙族", "裕固族" & Global.Microsoft.VisualBasic.ChrW(65279), "拉祜族", "撒拉族", "鄂温克族", "塔吉克族", "塔塔尔族", "哈萨克族", "达斡尔族", "维吾尔族", "俄罗斯族", "鄂伦春族" & Global.Microsoft.VisualBasic.ChrW(65279), "乌孜别克族", "柯尔克孜族"})
        Me.Nation.Location = New System.Drawing.Point(39, 56)
        Me.Nation.Name = "Nation"
        Me.Nation.Size = New System.Drawing.Size(121, 20)
        Me.Nation.TabIndex = 3
        Me.Nation.Text = "不限"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "民族："
        '
        'Sex
        '
        Me.Sex.FormattingEnabled = True
        Me.Sex.Items.AddRange(New Object() {"不限", "男", "女"})
        Me.Sex.Location = New System.Drawing.Point(39, 24)
        Me.Sex.Name = "Sex"
        Me.Sex.Size = New System.Drawing.Size(121, 20)
        Me.Sex.TabIndex = 1
        Me.Sex.Text = "不限"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "性别："
        '
        'StudentInfoFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 313)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "StudentInfoFilter"
        Me.Text = "学生信息筛选"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Nation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Sex As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents InClass As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Grade As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Dormitory As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Party As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Search As System.Windows.Forms.Button
End Class
