Namespace DB_Connection
    ''' <summary>
    ''' Reads and writes the [Student] table of D_Base\ActiveData_1.mdb under the program's folder.
    ''' Info(0) to Info(15) are the 16 columns in table order, @V1 to @V16.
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
        ''' Writes the 16 values over the row whose 学号 is Info(0).
        ''' </summary>
        Public Sub UpdateStudentInfo(ByVal Info() As String)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "UPDATE [Student] SET 姓名=@V2,性别=@V3,联系电话=@V4,民族=@V5,宿舍号=@V6,身份证号码=@V7,年级=@V8," &
                    "专业=@V9,班级=@V10,政治面貌=@V11,家庭住址=@V12,邮编=@V13,家长姓名=@V14,家长联系方式=@V15,备注=@V16 WHERE 学号=@V1", Info)
        End Sub

        Public Sub DeleteStudentInfo(ByVal ID As String)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "DELETE FROM [Student] WHERE 学号=@V1", ID)
        End Sub
    End Class
End Namespace
