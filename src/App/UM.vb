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

        ''' <summary>
        ''' Fills ds and dt with the user names alone and returns dt.
        ''' </summary>
        Public Function ReturnUserList(ByVal ds As DataSet, ByVal dt As DataTable) As DataTable
            Fill(ConStr(Path, "ActiveData_1.mdb"), "SELECT 用户名 FROM [Users]", dt)
            ds.Tables.Add(dt.Copy())
            Return dt
        End Function

        ''' <summary>
        ''' Returns the user's 权限 when the password is right, and -1 otherwise.
        ''' </summary>
        Public Function CheckUser(ByVal Name As String, ByVal Password As String) As Integer
            Dim Role As DataTable = Fill(ConStr(Path, "ActiveData_1.mdb"), "SELECT 权限 FROM [Users] WHERE 用户名=@V1 AND 密码=@V2", New DataTable, Name, Password)
            If Role.Rows.Count = 0 Then Return -1
            Return CInt(Role.Rows(0)(0))
        End Function

        Public Sub AddUser(ByVal Name As String, ByVal Password As String, ByVal Role As Integer)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "INSERT INTO [Users] VALUES (@V1, @V2, @V3)", Name, Password, Role)
        End Sub

        Public Sub DeleteUser(ByVal Name As String)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "DELETE FROM [Users] WHERE 用户名=@V1", Name)
        End Sub

        Public Sub UpdatePassword(ByVal Name As String, ByVal Password As String)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "UPDATE [Users] SET 密码=@V1 WHERE 用户名=@V2", Password, Name)
        End Sub
    End Class
End Namespace
