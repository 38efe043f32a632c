''' <summary>
''' Users, password change, settings and the lock, through the forms.
''' </summary>
Public Class SystemTests

    Private Function Users() As IEnumerable(Of Object)
        Dim UMG As New UM.UserManage
        UMG.SetPath(Folder)
        ' Each user's name is read from the first column of the user list.
        Return UMG.ReturnUserList(New DataSet, New DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(0))
    End Function

    <Fact>
    Public Sub UsersAreAddedRefusedDeletedAndGetNewPasswords()
        Fresh()
        Dim Manager As New UserManager
        Manager.Show()
        Manager.UserName.Text = "tom"
        Manager.Password.Text = "1"
        Manager.RePassword.Text = "2"
        ' Mismatched passwords are refused before anything is stored.
        Assert.Equal({"两次输入的密码不一致！请重新输入！"}, Answering(Sub() Manager.ComfirmBTN.PerformClick()))
        Manager.Password.Text = "1"
        Manager.RePassword.Text = "1"
        Manager.UserRole.Text = "普通用户"
        Assert.Equal({"添加成功！"}, Answering(Sub() Manager.ComfirmBTN.PerformClick()))
        ' ADMIN comes from the shipped data, and the new user follows it.
        Assert.Equal({"ADMIN", "tom"}, Users())
        Dim UMG As New UM.UserManage
        UMG.SetPath(Folder)
        ' CheckUser gives 1 for tom with the right password and -1 once that password no longer
        ' matches.
        Assert.Equal(1, UMG.CheckUser("tom", "1"))

        Manager.TabControl1.SelectedIndex = 1
        Manager.SelectedUserName.Text = "tom"
        ' The confirmation is filled correctly only when the dialog is titled tom. The success
        ' message therefore also proves that the dialog was opened for the selected user.
        Dim Change = Sub(Box As Form)
                         Dim Dialog As UserManager_UpdatePassword = Box
                         Dialog.NewPassword.Text = "new"
                         Dialog.RePassword.Text = If(Dialog.Text = "tom", "new", "")
                         Dialog.OKBTN.PerformClick()
                     End Sub
        ' Answering records the dialog's title first, then the message box shown after OK.
        Assert.Equal({"tom", "密码修改成功！"}, Answering(Sub() Manager.Button4.PerformClick(), Change))
        Assert.Equal(-1, UMG.CheckUser("tom", "1"))
        Assert.Equal(1, UMG.CheckUser("tom", "new"))

        Manager.SelectedUserName.Text = "ADMIN"
        ' The administrator account is refused before any confirmation is asked.
        Assert.Equal({"系统管理员帐户无法删除！"}, Answering(Sub() Manager.Button3.PerformClick()))
        Manager.SelectedUserName.Text = "tom"
        ' The confirmation is answered OK, so tom is deleted and only ADMIN remains.
        Assert.Equal({"确定要删除此用户？"}, Answering(Sub() Manager.Button3.PerformClick()))
        Assert.Equal({"ADMIN"}, Users())
        Manager.Close()
    End Sub

    <Fact>
    Public Sub SavedSettingsAreWhatMainFormAndStartFormRead()
        Fresh()
        Dim Setting As New SystemSetting
        Setting.Show()
        ' Fresh wrote BasicSetting.ini as 0, 0, 1, which the form shows as tips off and CheckDel
        ' checked.
        Assert.False(Setting.TipsCheck.Checked)
        Assert.True(Setting.CheckDel.Checked)
        Setting.TipsCheck.Checked = True
        Setting.CheckDel.Checked = False
        Assert.Equal({"保存成功！"}, Answering(Sub() Setting.SaveBTN.PerformClick()))
        ' After saving, the file and StartForm's getters are expected to read exactly these
        ' values.
        Assert.Equal({"1", "0", "1"}, File.ReadAllLines(Path.Combine(Folder, "Config", "BasicSetting.ini")))
        Assert.Equal(0, Forms.StartForm.ReturnCheckDel)
        Assert.Equal(1, Forms.StartForm.ReturnCheckAddMany)
        ' A new MainForm opens Tips once tips are on; it is closed and disposed here so it does
        ' not outlive the test.
        Dim Main As New MainForm
        Main.Show()
        Assert.NotNull(Forms.Tips)
        Forms.Tips.Close()
        Main.Dispose()
    End Sub

    <Fact>
    Public Sub LockHidesMainFormUntilTheRightPassword()
        Fresh()
        Dim Main = Forms.MainForm
        Main.Show()
        Dim Lock = Forms.UserLock
        Lock.Show()
        Lock.LockPassword.Text = "p"
        Lock.ReLockPassword.Text = "q"
        Assert.Equal({"两次输入的密码不一致！请重新输入！"}, Answering(Sub() Lock.LockBTN.PerformClick()))
        ' A mismatched lock password leaves the main form unlocked.
        Assert.True(Main.StudentGroup.Visible)
        Lock.LockPassword.Text = "p"
        Lock.ReLockPassword.Text = "p"
        Lock.LockBTN.PerformClick()
        ' Locking hides both groups, disables changing user, and removes the tray icon's menu.
        Assert.False(Main.StudentGroup.Visible Or Main.SystemGroup.Visible Or Main.ChangeUserBTN.Enabled)
        Assert.Null(Forms.StartForm.NotifyIcon.ContextMenuStrip)
        ' The unlock window is the main form's only MDI child.
        Dim Wait As WaitUnlock = Main.MdiChildren.Single
        Wait.UnlockPassword.Text = "q"
        ' A wrong unlock password only shows a message and keeps the lock.
        Assert.Equal({"解锁密码输入错误！"}, Answering(Sub() Wait.Button1.PerformClick()))
        Wait.UnlockPassword.Text = "p"
        Wait.Button1.PerformClick()
        Assert.True(Main.StudentGroup.Visible And Main.SystemGroup.Visible And Main.ChangeUserBTN.Enabled)
        ' Unlocking puts NormalStrip back as the tray menu and closes the unlock window.
        Assert.Same(Forms.StartForm.NormalStrip, Forms.StartForm.NotifyIcon.ContextMenuStrip)
        Assert.Empty(Main.MdiChildren)
        Main.Dispose()
    End Sub
End Class
