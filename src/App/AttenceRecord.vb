Namespace AttenceRecord
    ''' <summary>
    ''' Attendance records: one table per student in D_Base\ActiveData_A.mdb, named by the student
    ''' number without spaces, with the columns 日期, 类型 and 备注.
    ''' </summary>
    Public Class AttenceRecord
        Private Path As String = Nothing

        Public Sub SetPath(ByVal Str As String)
            Path = Str
        End Sub

        Public Sub CreatTable(ByVal ID As String)
            Execute(ConStr(Path, "ActiveData_A.mdb"), "CREATE TABLE [" & Replace(ID, " ", "") & "] ([日期] TEXT, [类型] TEXT, [备注] TEXT)")
        End Sub

        Public Sub DeleteTable(ByVal ID As String)
            Execute(ConStr(Path, "ActiveData_A.mdb"), "DROP TABLE [" & Replace(ID, " ", "") & "]")
        End Sub

        Public Sub AddRecord(ByVal ID As String, ByVal Day As Date, ByVal Kind As String, ByVal Note As String)
            Execute(ConStr(Path, "ActiveData_A.mdb"), "INSERT INTO [" & Replace(ID, " ", "") & "] VALUES (@V1, @V2, @V3)", Format(Day, "yyyy-MM-dd"), Kind, Note)
        End Sub

        ''' <summary>
        ''' Fills dt with the 学号 and 姓名 of every student and returns it.
        ''' </summary>
        Public Function ReturnStudentIdAndName(ByVal dt As DataTable) As DataTable
            Return Fill(ConStr(Path, "ActiveData_1.mdb"), "SELECT 学号, 姓名 FROM [Student]", dt)
        End Function

        Public Function ReturnSelectStudentRecord(ByVal ID As String) As DataTable
            Return Fill(ConStr(Path, "ActiveData_A.mdb"), "SELECT * FROM [" & Replace(ID, " ", "") & "]", New DataTable)
        End Function
    End Class
End Namespace
