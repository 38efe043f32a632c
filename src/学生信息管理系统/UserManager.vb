''' <summary>
''' Windows form for adding, listing and deleting user accounts through UM.UserManage. Each handler
''' creates a new UserManage, calls SetPath with StartForm.ReturnPath, then runs one operation.
''' RefleshList reloads the grid after every add and confirmed delete. Selecting a grid cell copies
''' its value into SelectedUserName, which the delete and password buttons act on.
''' </summary>
Public Class UserManager
    Private XD As String = Nothing
    Protected Friend Sub RefleshList()
        Dim UMG As New UM.UserManage
        Dim Path As String
        Path = My.Forms.StartForm.ReturnPath
        UMG.SetPath(Path)
        Dim DS As New DataSet
        Dim DT As New DataTable
        ' A new empty DataSet and DataTable go into ReturnUserList on each refresh, and the grid
        ' is bound to whatever it returns.
        UserList.DataSource = UMG.ReturnUserList(DS, DT)
    End Sub
    Private Sub UserManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefleshList()
    End Sub
    Private Sub UserList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ComfirmBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComfirmBTN.Click
        Dim UMG As New UM.UserManage
        Dim Path As String
        Path = My.Forms.StartForm.ReturnPath
        UMG.SetPath(Path)
        Dim I As Integer
        ' String.Compare is case-sensitive here, so the add runs only when both password boxes
        ' hold exactly the same text.
        If String.Compare(Password.Text, RePassword.Text) = 0 Then
            ' "普通用户" maps to 1; any other role text, including empty, maps to 0.
            If UserRole.Text = "普通用户" Then I = 1 Else I = 0
            UMG.AddUser(UserName.Text, Password.Text, I)
            UserName.Text = Nothing
            Password.Text = Nothing
            RePassword.Text = Nothing
            UserRole.Text = Nothing
            I = 0
            RefleshList()
            MsgBox("添加成功！")
        Else
            MsgBox("两次输入的密码不一致！请重新输入！")
            Password.Text = Nothing
            RePassword.Text = Nothing
        End If
    End Sub


    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        UserName.Text = Nothing
        Password.Text = Nothing
        RePassword.Text = Nothing
        UserRole.Text = Nothing
    End Sub

    Private Sub UserList_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserList.SelectionChanged
        If UserList.CurrentCell Is Nothing OrElse UserList.CurrentCell.Value Is Nothing Then Exit Sub
        ' The current cell's value is copied whichever column it is in.
        SelectedUserName.Text = UserList.CurrentCell.Value.ToString
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim UMG As New UM.UserManage
        Dim Path As String
        Path = My.Forms.StartForm.ReturnPath
        UMG.SetPath(Path)
        ' Only the exact, case-sensitive text "ADMIN" is refused.
        If String.Compare(SelectedUserName.Text, "ADMIN") = 0 Then
            MsgBox("系统管理员帐户无法删除！")
        Else
            If MsgBox("确定要删除此用户？", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                UMG.DeleteUser(SelectedUserName.Text)
                RefleshList()
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The selected name reaches the password dialog through its Text before it opens modally.
        UserManager_UpdatePassword.Text = SelectedUserName.Text
        UserManager_UpdatePassword.ShowDialog()
    End Sub
End Class
