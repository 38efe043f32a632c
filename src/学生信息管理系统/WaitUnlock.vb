''' <summary>
''' Lock dialog that re-shows the main form's student and system groups, re-enables the change-user
''' button and restores the tray icon's normal menu once the typed text matches the password passed
''' to SetPassword.
''' </summary>
Public Class WaitUnlock
    Private Password As String = Nothing
    ''' <summary>
    ''' Call before unlocking is tried; until then Password stays Nothing and no typed text can
    ''' match.
    ''' </summary>
    Friend Sub SetPassword(ByVal Str As String)
        Password = Str
    End Sub
    Private Sub WaitUnlock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If String.Compare(UnlockPassword.Text, Password) = 0 Then
            My.Forms.MainForm.StudentGroup.Visible = True
            My.Forms.MainForm.SystemGroup.Visible = True
            My.Forms.MainForm.ChangeUserBTN.Enabled = True
            My.Forms.StartForm.NotifyIcon.ContextMenuStrip = My.Forms.StartForm.NormalStrip
            Me.Dispose()
            Me.Close()
        Else

            MsgBox("解锁密码输入错误！")
            ' Clears the box after a wrong entry so the next try starts fresh.
            UnlockPassword.Text = Nothing

        End If
    End Sub
End Class
