Imports System.IO

''' <summary>
''' The program's main form. It stays out of sight, owns the tray icon and opens LoginForm; closing
''' it ends the program. It keeps who is logged in and reads the logging flags.
''' </summary>
Public Class StartForm
    Private UserName As String = Nothing
    ''' <summary>
    ''' 0 for an administrator, 1 for a normal user; set by LoginForm.
    ''' </summary>
    Private Role As Integer = 1

    ''' <summary>
    ''' The folder that holds the program, with Config, D_Base, S_Photo and AttendanceExcel.
    ''' </summary>
    Friend Function ReturnPath() As String
        Return Path.GetDirectoryName(GetType(StartForm).Assembly.Location)
    End Function

    Friend Function ReturnUserName() As String
        Return UserName
    End Function

    Friend Function ReturnRole() As Integer
        Return Role
    End Function

    Friend Sub SetUser(ByVal Name As String, ByVal Role As Integer)
        UserName = Name
        Me.Role = Role
    End Sub

    ''' <summary>
    ''' 1 when deleting a student is written to the operation record: the first line of
    ''' Config\RecordSetting.ini.
    ''' </summary>
    Friend Function ReturnCheckDel() As Integer
        Return File.ReadAllLines(ReturnPath() + "\Config\RecordSetting.ini")(0)
    End Function

    ''' <summary>
    ''' 1 when importing students from Excel is written to the operation record: the second line of
    ''' Config\RecordSetting.ini.
    ''' </summary>
    Friend Function ReturnCheckAddMany() As Integer
        Return File.ReadAllLines(ReturnPath() + "\Config\RecordSetting.ini")(1)
    End Function

    Private Sub StartForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoginForm.Show()
    End Sub

    Private Sub StartForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Hide()
    End Sub

    Private Sub StartForm_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Ends the program. The context lets go of this form first: Mono gives every new menu strip
        ' the context's main form as owner, and MainForm's closing makes a new StartForm after
        ' disposing this one.
        My.Application.ApplicationContext.MainForm = Nothing
        My.Application.ApplicationContext.ExitThread()
    End Sub

    Private Sub ShowMainSTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowMainSTM.Click
        ' While the login window shows, before the first login or after 切换用户, no one is logged in.
        If LoginForm.Visible Then Exit Sub
        MainForm.Show()
        MainForm.WindowState = FormWindowState.Normal
        MainForm.Activate()
    End Sub

    Private Sub OperationRecordSTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperationRecordSTM.Click
        OperationRecord.Show()
    End Sub

    Private Sub ExitSTM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitSTM.Click
        Me.Close()
    End Sub
End Class
