<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Display
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Display))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SchoolID = New System.Windows.Forms.TextBox
        Me.StudentName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PhoneNumber = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Sex = New System.Windows.Forms.TextBox
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Label6 = New System.Windows.Forms.Label
        Me.Grade = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Major = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Nation = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.InClass = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Party = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Dormitory = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.PersonalID = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.HomeAddress = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.FNumber = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.MNumber = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.PostNumber = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Tips = New System.Windows.Forms.TextBox
        Me.StudentPhoto = New System.Windows.Forms.PictureBox
        CType(Me.StudentPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "学号："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(174, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "姓名："
        '
        'SchoolID
        '
        Me.SchoolID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SchoolID.Location = New System.Drawing.Point(45, 7)
        Me.SchoolID.Name = "SchoolID"
        Me.SchoolID.ReadOnly = True
        Me.SchoolID.Size = New System.Drawing.Size(125, 21)
        Me.SchoolID.TabIndex = 2
        Me.SchoolID.TabStop = False
        '
        'StudentName
        '
        Me.StudentName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StudentName.Location = New System.Drawing.Point(207, 7)
        Me.StudentName.Name = "StudentName"
        Me.StudentName.ReadOnly = True
        Me.StudentName.Size = New System.Drawing.Size(100, 21)
        Me.StudentName.TabIndex = 3
        Me.StudentName.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "联系电话："
        '
        'PhoneNumber
        '
        Me.PhoneNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PhoneNumber.Location = New System.Drawing.Point(207, 37)
        Me.PhoneNumber.Name = "PhoneNumber"
        Me.PhoneNumber.ReadOnly = True
        Me.PhoneNumber.Size = New System.Drawing.Size(100, 21)
        Me.PhoneNumber.TabIndex = 7
        Me.PhoneNumber.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "性别："
        '
        'Sex
        '
        Me.Sex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sex.Location = New System.Drawing.Point(45, 34)
        Me.Sex.Name = "Sex"
        Me.Sex.ReadOnly = True
        Me.Sex.Size = New System.Drawing.Size(35, 21)
        Me.Sex.TabIndex = 9
        Me.Sex.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(462, 343)
        Me.ShapeContainer1.TabIndex = 10
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 320
        Me.LineShape3.X2 = 320
        Me.LineShape3.Y1 = -1
        Me.LineShape3.Y2 = 197
        '
        'LineShape2
        '
        Me.LineShape2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 0
        Me.LineShape2.X2 = 464
        Me.LineShape2.Y1 = 197
        Me.LineShape2.Y2 = 197
        '
        'LineShape1
        '
        Me.LineShape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 0
        Me.LineShape1.X2 = 320
        Me.LineShape1.Y1 = 128
        Me.LineShape1.Y2 = 128
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "年级："
        '
        'Grade
        '
        Me.Grade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Grade.Location = New System.Drawing.Point(45, 138)
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        Me.Grade.Size = New System.Drawing.Size(100, 21)
        Me.Grade.TabIndex = 12
        Me.Grade.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(149, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "专业："
        '
        'Major
        '
        Me.Major.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Major.Location = New System.Drawing.Point(183, 138)
        Me.Major.Name = "Major"
        Me.Major.ReadOnly = True
        Me.Major.Size = New System.Drawing.Size(124, 21)
        Me.Major.TabIndex = 14
        Me.Major.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "民族："
        '
        'Nation
        '
        Me.Nation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nation.Location = New System.Drawing.Point(46, 66)
        Me.Nation.Name = "Nation"
        Me.Nation.ReadOnly = True
        Me.Nation.Size = New System.Drawing.Size(124, 21)
        Me.Nation.TabIndex = 16
        Me.Nation.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 172)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "班级："
        '
        'InClass
        '
        Me.InClass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InClass.Location = New System.Drawing.Point(45, 169)
        Me.InClass.Name = "InClass"
        Me.InClass.ReadOnly = True
        Me.InClass.Size = New System.Drawing.Size(100, 21)
        Me.InClass.TabIndex = 18
        Me.InClass.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(149, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "政治面貌："
        '
        'Party
        '
        Me.Party.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Party.Location = New System.Drawing.Point(207, 169)
        Me.Party.Name = "Party"
        Me.Party.ReadOnly = True
        Me.Party.Size = New System.Drawing.Size(100, 21)
        Me.Party.TabIndex = 20
        Me.Party.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(174, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "宿舍号："
        '
        'Dormitory
        '
        Me.Dormitory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Dormitory.Location = New System.Drawing.Point(221, 67)
        Me.Dormitory.Name = "Dormitory"
        Me.Dormitory.ReadOnly = True
        Me.Dormitory.Size = New System.Drawing.Size(86, 21)
        Me.Dormitory.TabIndex = 22
        Me.Dormitory.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "身份证号码："
        '
        'PersonalID
        '
        Me.PersonalID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PersonalID.Location = New System.Drawing.Point(82, 99)
        Me.PersonalID.Name = "PersonalID"
        Me.PersonalID.ReadOnly = True
        Me.PersonalID.Size = New System.Drawing.Size(125, 21)
        Me.PersonalID.TabIndex = 24
        Me.PersonalID.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "家庭住址："
        '
        'HomeAddress
        '
        Me.HomeAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HomeAddress.Location = New System.Drawing.Point(69, 203)
        Me.HomeAddress.Name = "HomeAddress"
        Me.HomeAddress.ReadOnly = True
        Me.HomeAddress.Size = New System.Drawing.Size(236, 21)
        Me.HomeAddress.TabIndex = 26
        Me.HomeAddress.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "家长姓名："
        '
        'FNumber
        '
        Me.FNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FNumber.Location = New System.Drawing.Point(70, 233)
        Me.FNumber.Name = "FNumber"
        Me.FNumber.ReadOnly = True
        Me.FNumber.Size = New System.Drawing.Size(100, 21)
        Me.FNumber.TabIndex = 30
        Me.FNumber.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(181, 236)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 12)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "家长联系方式："
        '
        'MNumber
        '
        Me.MNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MNumber.Location = New System.Drawing.Point(268, 233)
        Me.MNumber.Name = "MNumber"
        Me.MNumber.ReadOnly = True
        Me.MNumber.Size = New System.Drawing.Size(100, 21)
        Me.MNumber.TabIndex = 32
        Me.MNumber.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(311, 206)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "邮编："
        '
        'PostNumber
        '
        Me.PostNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PostNumber.Location = New System.Drawing.Point(344, 203)
        Me.PostNumber.Name = "PostNumber"
        Me.PostNumber.ReadOnly = True
        Me.PostNumber.Size = New System.Drawing.Size(100, 21)
        Me.PostNumber.TabIndex = 34
        Me.PostNumber.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 263)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "备注："
        '
        'Tips
        '
        Me.Tips.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tips.Location = New System.Drawing.Point(45, 263)
        Me.Tips.Multiline = True
        Me.Tips.Name = "Tips"
        Me.Tips.ReadOnly = True
        Me.Tips.Size = New System.Drawing.Size(399, 68)
        Me.Tips.TabIndex = 36
        Me.Tips.TabStop = False
        '
        'StudentPhoto
        '
        Me.StudentPhoto.Location = New System.Drawing.Point(349, 37)
        Me.StudentPhoto.Name = "StudentPhoto"
        Me.StudentPhoto.Size = New System.Drawing.Size(86, 113)
        Me.StudentPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.StudentPhoto.TabIndex = 37
        Me.StudentPhoto.TabStop = False
        '
        'Display
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 343)
        Me.Controls.Add(Me.StudentPhoto)
        Me.Controls.Add(Me.Tips)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PostNumber)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.MNumber)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.FNumber)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.HomeAddress)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PersonalID)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Dormitory)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Party)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.InClass)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Nation)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Major)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Grade)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Sex)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PhoneNumber)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StudentName)
        Me.Controls.Add(Me.SchoolID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(478, 381)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(478, 381)
        Me.Name = "Display"
        Me.Text = "Display"
        CType(Me.StudentPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SchoolID As System.Windows.Forms.TextBox
    Friend WithEvents StudentName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Sex As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Grade As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Major As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Nation As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents InClass As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Party As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Dormitory As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PersonalID As System.Windows.Forms.TextBox
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents HomeAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents FNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PostNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Tips As System.Windows.Forms.TextBox
    Friend WithEvents StudentPhoto As System.Windows.Forms.PictureBox
End Class
