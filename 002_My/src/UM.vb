Imports System.Data.OleDb

Namespace UM
    ''' <summary>
    ''' The user accounts: the [Users] table (用户名, 密码, 权限) of D_Base\ActiveData_1.mdb. 权限 is 0
    ''' for an administrator and 1 for a normal user.
    ''' </summary>
    Public Class UserManage
        Private Path As String = Nothing

        Public Sub SetPath(ByVal Str As String)
            Path = Str
        End Sub

        Protected Friend Function DB_ConStr()
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & "\D_Base\ActiveData_1.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        End Function

        Private Function Execute(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
            Dim conn As New OleDbConnection(DB_ConStr())
            conn.Open()
            Dim da As New OleDbCommand(Sql, conn)
            For Each v As Object In Values
                da.Parameters.AddWithValue("@V" & (da.Parameters.Count + 1), v)
            Next
            Execute = da.ExecuteScalar()
            conn.Close()
        End Function

        ''' <summary>
        ''' Fills ds and dt with the user names alone and returns dt.
        ''' </summary>
        Public Function ReturnUserList(ByVal ds As DataSet, ByVal dt As DataTable) As DataTable
            Dim conn As New OleDbConnection(DB_ConStr())
            conn.Open()
            Dim oda As New OleDbDataAdapter
            oda.SelectCommand = New OleDbCommand("SELECT 用户名 FROM [Users]", conn)
            oda.Fill(ds)
            oda.Fill(dt)
            conn.Close()
            Return dt
        End Function

        ''' <summary>
        ''' Returns the user's 权限 when the password is right, and -1 otherwise.
        ''' </summary>
        Public Function CheckUser(ByVal Name As String, ByVal Password As String) As Integer
            Dim Role As Object = Execute("SELECT 权限 FROM [Users] WHERE 用户名=@V1 AND 密码=@V2", Name, Password)
            If Role Is Nothing Then Return -1
            Return CInt(Role)
        End Function

        Public Sub AddUser(ByVal Name As String, ByVal Password As String, ByVal Role As Integer)
            Execute("INSERT INTO [Users] VALUES (@V1, @V2, @V3)", Name, Password, Role)
        End Sub

        Public Sub DeleteUser(ByVal Name As String)
            Execute("DELETE FROM [Users] WHERE 用户名=@V1", Name)
        End Sub

        Public Sub UpdatePassword(ByVal Name As String, ByVal Password As String)
            Execute("UPDATE [Users] SET 密码=@V2 WHERE 用户名=@V1", Name, Password)
        End Sub
    End Class
End Namespace
