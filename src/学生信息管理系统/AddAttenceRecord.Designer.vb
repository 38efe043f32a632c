<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddAttenceRecord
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Student = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RecordDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Kind = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Note = New System.Windows.Forms.TextBox()
        Me.AddBTN = New System.Windows.Forms.Button()
        Me.CancelBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.Text = "学生："
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'Student
        '
        Me.Student.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Student.Location = New System.Drawing.Point(80, 20)
        Me.Student.Size = New System.Drawing.Size(170, 20)
        Me.Student.Name = "Student"
        Me.Student.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 56)
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.Text = "日期："
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'RecordDate
        '
        Me.RecordDate.Location = New System.Drawing.Point(80, 53)
        Me.RecordDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.RecordDate.Size = New System.Drawing.Size(170, 21)
        Me.RecordDate.Name = "RecordDate"
        Me.RecordDate.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 89)
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.Text = "类型："
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        'Kind
        '
        Me.Kind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Kind.Items.AddRange(New Object() {"迟到", "早退", "旷课", "请假"})
        Me.Kind.Location = New System.Drawing.Point(80, 86)
        Me.Kind.Size = New System.Drawing.Size(170, 20)
        Me.Kind.Name = "Kind"
        Me.Kind.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 122)
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.Text = "备注："
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        '
        'Note
        '
        Me.Note.Location = New System.Drawing.Point(80, 119)
        Me.Note.Size = New System.Drawing.Size(170, 21)
        Me.Note.Name = "Note"
        Me.Note.TabIndex = 7
        '
        'AddBTN
        '
        Me.AddBTN.Location = New System.Drawing.Point(55, 155)
        Me.AddBTN.Size = New System.Drawing.Size(75, 28)
        Me.AddBTN.Text = "添加"
        Me.AddBTN.UseVisualStyleBackColor = True
        Me.AddBTN.Name = "AddBTN"
        Me.AddBTN.TabIndex = 8
        '
        'CancelBTN
        '
        Me.CancelBTN.Location = New System.Drawing.Point(155, 155)
        Me.CancelBTN.Size = New System.Drawing.Size(75, 28)
        Me.CancelBTN.Text = "取消"
        Me.CancelBTN.UseVisualStyleBackColor = True
        Me.CancelBTN.Name = "CancelBTN"
        Me.CancelBTN.TabIndex = 9
        '
        'AddAttenceRecord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.AddBTN
        Me.CancelButton = Me.CancelBTN
        Me.ClientSize = New System.Drawing.Size(280, 200)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "添加学生考勤记录"
        Me.Controls.Add(Me.CancelBTN)
        Me.Controls.Add(Me.AddBTN)
        Me.Controls.Add(Me.Note)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Kind)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RecordDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Student)
        Me.Controls.Add(Me.Label1)
        Me.Name = "AddAttenceRecord"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Student As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RecordDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Kind As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Note As System.Windows.Forms.TextBox
    Friend WithEvents AddBTN As System.Windows.Forms.Button
    Friend WithEvents CancelBTN As System.Windows.Forms.Button
End Class
