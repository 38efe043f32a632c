' Main menu form for the student information system. On load it shows the user's name, unlocks the
' admin buttons for role 0 and reads three flags from BasicSetting.ini. Each button opens another
' form, either modal (ShowDialog) or modeless (Show). On closing, the two background flags decide
' whether StartForm is torn down too.
Imports System.IO

Public Class MainForm

    ''' <summary>
    ''' Built when the form is created, so StartForm.ReturnPath must already be set by then.
    ''' </summary>
    Dim BasicSetting As String = StartForm.ReturnPath + "\Config\BasicSetting.ini"
    Dim CheckTips As String = Nothing '判断开机是否提示语
    Dim CheckRunInBack As String = Nothing '判断开机是否后台运行
    Dim CheckCloseRunInBack As String = Nothing '是否关闭后台运行模式
    Private Sub DoSomeThingWithClosing() Handles Me.FormClosing
        ' Both flags are strings compared numerically with 1, so a line reading 1 in either slot
        ' makes closing this menu also close StartForm.
        If CheckRunInBack = 1 Or CheckCloseRunInBack = 1 Then
            StartForm.Dispose()
            StartForm.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ShowDialog blocks this menu until the dialog closes, while Show (as for the library
        ' form) leaves both usable.
        AddInfo.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        StudentInformationLibrary.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        UserManager.ShowDialog()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        AddInfo_Many_.ShowDialog()


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Calling Show on an already-open minimized form does not restore it, so the window state
        ' is reset first.
        If StudentInfoFilter.WindowState = FormWindowState.Minimized Then
            StudentInfoFilter.WindowState = FormWindowState.Normal
        End If
        StudentInfoFilter.Show()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        UserLock.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            OperationRecord.Show()


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            If AttenceRecordForm.WindowState = FormWindowState.Minimized Then
                AttenceRecordForm.WindowState = FormWindowState.Normal
            End If
            AttenceRecordForm.Show()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        SystemSetting.ShowDialog()
    End Sub
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '用于记录用户权限
        User.Text = StartForm.ReturnUserName
        ' Only role 0 enables these buttons and the record menu item; other roles keep the
        ' designer state.
        If StartForm.ReturnRole = 0 Then
            Button6.Enabled = True
            Button7.Enabled = True
            Button8.Enabled = True
            StartForm.OperationRecordSTM.Visible = True
        End If

        ' The ini file is read by position: line one is tips, line two run-in-background, line
        ' three close-background-mode.
        Dim Objread As New StreamReader(BasicSetting)
        CheckTips = Objread.ReadLine
        CheckRunInBack = Objread.ReadLine
        CheckCloseRunInBack = Objread.ReadLine
        Objread.Close()
        If CheckTips = 1 Then
            Tips.Show()
        End If
    End Sub

    Private Sub ChangeUserBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeUserBTN.Click
        LoginForm.Show()
        ' The record menu item is hidden again so the next login starts without it.
        StartForm.OperationRecordSTM.Visible = False
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            KillExcelProcess.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
End Class
