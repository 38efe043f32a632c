Imports System.Data.OleDb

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

        Protected Friend Function DB_ConStrR()
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & "\D_Base\ActiveData_A.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        End Function

        Protected Friend Function DB_ConStr()
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & "\D_Base\ActiveData_1.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        End Function

        Private Function Fill(ByVal ConStr As String, ByVal Sql As String, ByVal dt As DataTable) As DataTable
            Dim conn As New OleDbConnection(ConStr)
            conn.Open()
            Dim oda As New OleDbDataAdapter
            oda.SelectCommand = New OleDbCommand(Sql, conn)
            oda.Fill(dt)
            conn.Close()
            Return dt
        End Function

        Private Sub Execute(ByVal Sql As String, ByVal ParamArray Values() As Object)
            Dim conn As New OleDbConnection(DB_ConStrR())
            conn.Open()
            Dim da As New OleDbCommand(Sql, conn)
            For Each v As Object In Values
                da.Parameters.AddWithValue("@V" & (da.Parameters.Count + 1), v)
            Next
            da.ExecuteNonQuery()
            conn.Close()
        End Sub

        Public Sub CreatTable(ByVal ID As String)
            Execute("CREATE TABLE IF NOT EXISTS [" & Replace(ID, " ", "") & "] ([日期] TEXT, [类型] TEXT, [备注] TEXT)")
        End Sub

        Public Sub DeleteTable(ByVal ID As String)
            Execute("DROP TABLE IF EXISTS [" & Replace(ID, " ", "") & "]")
        End Sub

        Public Sub AddRecord(ByVal ID As String, ByVal Day As Date, ByVal Kind As String, ByVal Note As String)
            Execute("INSERT INTO [" & Replace(ID, " ", "") & "] VALUES (@V1, @V2, @V3)", Format(Day, "yyyy-MM-dd"), Kind, Note)
        End Sub

        ''' <summary>
        ''' Fills dt with the 学号 and 姓名 of every student and returns it.
        ''' </summary>
        Public Function ReturnStudentIdAndName(ByVal dt As DataTable) As DataTable
            Return Fill(DB_ConStr(), "SELECT 学号, 姓名 FROM [Student]", dt)
        End Function

        Public Function ReturnSelectStudentRecord(ByVal ID As String) As DataTable
            Return Fill(DB_ConStrR(), "SELECT * FROM [" & Replace(ID, " ", "") & "]", New DataTable)
        End Function
    End Class
End Namespace
