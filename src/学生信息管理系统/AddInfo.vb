''' <summary>
''' Adds one student: EditStudentInformation with 学号 editable, the photo chooser on, and 性别, 民族
''' and 政治面貌 chosen from the lists StudentInfoFilter offers. The student's attendance table is
''' created with the row.
''' </summary>
Public Class AddInfo
    Inherits EditStudentInformation

    Friend WithEvents SexBox As New ComboBox
    Friend WithEvents NationBox As New ComboBox
    Friend WithEvents PartyBox As New ComboBox

    Public Sub New()
        MyBase.New()
        Text = "添加学生信息"
        SchoolID.ReadOnly = False
        SchoolID.TabStop = True
        ChoicePhotoButton.Enabled = True
        SaveButton.Text = "添加"
        SexBox.Items.AddRange(New Object() {"男", "女"})
        NationBox.Items.AddRange(New Object() {"汉族", "壮族", "藏族", "瑶族" & Global.Microsoft.VisualBasic.ChrW(65279), "侗族" & Global.Microsoft.VisualBasic.ChrW(65279), "苗族", "回族", "京族", "怒族" & Global.Microsoft.VisualBasic.ChrW(65279), "彝族", "羌族", "傣族", "土族", "佤族", "水族", "白族", "满族", "黎族", "畲族", "阿昌族", "傈僳族", "高山族", "珞巴族", "保安族", "仡佬族", "布朗族", "哈尼族", "毛南族" & Global.Microsoft.VisualBasic.ChrW(65279), "土家族", "布依族", "门巴族", "朝鲜族", "蒙古族", "赫哲族", "仫佬族", "德昂族", "基诺族", "纳西族", "锡伯族", "东乡族", "景颇族", "普米族", "独龙族", "裕固族" & Global.Microsoft.VisualBasic.ChrW(65279), "拉祜族", "撒拉族", "鄂温克族", "塔吉克族", "塔塔尔族", "哈萨克族", "达斡尔族", "维吾尔族", "俄罗斯族", "鄂伦春族" & Global.Microsoft.VisualBasic.ChrW(65279), "乌孜别克族", "柯尔克孜族"})
        PartyBox.Items.AddRange(New Object() {"群众", "共青团员", "中共预备党员", "中共党员", "民革党员", "民盟盟员", "民建会员", "民进会员", "农工党党员", "致公党党员", "九三学社社员", "台盟盟员", "无党派民主人士"})
        ' Each list stands over the text box it fills.
        For Each Pair As KeyValuePair(Of ComboBox, TextBox) In New Dictionary(Of ComboBox, TextBox) From {{SexBox, Sex}, {NationBox, Nation}, {PartyBox, Party}}
            Pair.Key.Location = Pair.Value.Location
            Pair.Key.Width = Math.Max(Pair.Value.Width, Grade.Width)
            Pair.Key.Tag = Pair.Value
            Pair.Key.TabIndex = Pair.Value.TabIndex
            Pair.Value.Visible = False
            Controls.Add(Pair.Key)
            Pair.Key.BringToFront()
        Next
    End Sub

    Private Sub Choice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SexBox.TextChanged, NationBox.TextChanged, PartyBox.TextChanged
        sender.Tag.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Refuses an empty 学号 or 姓名 and a 学号 already stored; otherwise stores the row and creates
    ''' the attendance table.
    ''' </summary>
    Protected Overrides Function Store(ByVal Info() As String) As Boolean
        If Trim(SchoolID.Text) = Nothing Or Trim(StudentName.Text) = Nothing Then
            MsgBox("学号和姓名不能为空！")
            Return False
        End If
        Dim DB1 As New DB_Connection.DB_Connection
        DB1.SetPath(StartForm.ReturnPath)
        If Not DB1.AddStudentInfo(Info) Then
            MsgBox("该学号已存在！")
            Return False
        End If
        Dim AR As New AttenceRecord.AttenceRecord
        AR.SetPath(StartForm.ReturnPath)
        AR.CreatTable(SchoolID.Text)
        Return True
    End Function
End Class
