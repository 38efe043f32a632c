Namespace DB_Connection
    ''' <summary>
    ''' Reads and writes the [Student] table of D_Base\ActiveData_1.mdb under the program's folder.
    ''' Info(0) to Info(15) are the 16 columns in table order.
    ''' </summary>
    Public Class DB_Connection
        Private Path As String = Nothing

        Public Sub SetPath(ByVal Str As String)
            Path = Str
        End Sub

        ''' <summary>
        ''' Fills both the DataSet and the DataTable with every student, columns in table order.
        ''' </summary>
        Public Sub ReturnAll(ByVal ds As DataSet, ByVal dt As DataTable)
            Fill(ConStr(Path, "ActiveData_1.mdb"), "SELECT * FROM [Student]", dt)
            ds.Tables.Add(dt.Copy())
        End Sub

        ''' <summary>
        ''' Stores the 16 values unless a student with the same 学号 is stored; returns whether the
        ''' row was added.
        ''' </summary>
        Public Function AddStudentInfo(ByVal Info() As String) As Boolean
            If Fill(ConStr(Path, "ActiveData_1.mdb"), "SELECT 学号 FROM [Student] WHERE 学号=@V1", New DataTable, Info(0)).Rows.Count > 0 Then Return False
            Return Execute(ConStr(Path, "ActiveData_1.mdb"), "INSERT INTO [Student] VALUES (@V1,@V2,@V3,@V4,@V5,@V6,@V7,@V8,@V9,@V10,@V11,@V12,@V13,@V14,@V15,@V16)", Info) = 1
        End Function

        ''' <summary>
        ''' Writes the 16 values over the row whose 学号 is Info(0); the values go in the order their
        ''' placeholders stand, 学号 last.
        ''' </summary>
        Public Sub UpdateStudentInfo(ByVal Info() As String)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "UPDATE [Student] SET 姓名=@V1,性别=@V2,联系电话=@V3,民族=@V4,宿舍号=@V5,身份证号码=@V6,年级=@V7," &
                    "专业=@V8,班级=@V9,政治面貌=@V10,家庭住址=@V11,邮编=@V12,家长姓名=@V13,家长联系方式=@V14,备注=@V15 WHERE 学号=@V16",
                    Info(1), Info(2), Info(3), Info(4), Info(5), Info(6), Info(7), Info(8), Info(9), Info(10), Info(11), Info(12), Info(13), Info(14), Info(15), Info(0))
        End Sub

        Public Sub DeleteStudentInfo(ByVal ID As String)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "DELETE FROM [Student] WHERE 学号=@V1", ID)
        End Sub
    End Class
End Namespace
