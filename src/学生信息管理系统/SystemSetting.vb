Imports System.IO

''' <summary>
''' Shows and saves Config\BasicSetting.ini (startup tips, run in background, close background
''' mode) and Config\RecordSetting.ini (log deletes, log Excel imports), one "1" or "0" a line.
''' </summary>
Public Class SystemSetting
    ''' <summary>
    ''' Field initializers run when the form is created, so both paths are fixed under the program
    ''' folder before Load.
    ''' </summary>
    Dim BasicSetting As String = StartForm.ReturnPath + "\Config\BasicSetting.ini"
    Dim RecordSetting As String = StartForm.ReturnPath + "\Config\RecordSetting.ini"

    Private Sub SystemSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The file needs at least three lines; with fewer, Basic(2) throws before the form shows.
        Dim Basic() As String = File.ReadAllLines(BasicSetting)
        ' A box is checked only when its line is exactly "1"; "0", blank or any other text leaves
        ' it clear.
        TipsCheck.Checked = Basic(0) = "1"
        RunInBackCheck.Checked = Basic(1) = "1"
        CloseRunInBackCheck.Checked = Basic(2) = "1"
        ' These two go through StartForm, which turns the line into an Integer, so here a line
        ' that is not a number throws instead of reading as unchecked.
        CheckDel.Checked = StartForm.ReturnCheckDel = 1
        CheckAddMany.Checked = StartForm.ReturnCheckAddMany = 1
    End Sub

    Private Sub SaveBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBTN.Click
        ' Each file is rewritten whole, one line per box, in the order Load and StartForm read
        ' them back; a reordered array would shift every setting.
        File.WriteAllLines(BasicSetting, New String() {IIf(TipsCheck.Checked, "1", "0"), IIf(RunInBackCheck.Checked, "1", "0"), IIf(CloseRunInBackCheck.Checked, "1", "0")})
        File.WriteAllLines(RecordSetting, New String() {IIf(CheckDel.Checked, "1", "0"), IIf(CheckAddMany.Checked, "1", "0")})
        MsgBox("保存成功！")
        Me.Close()
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        Me.Close()
    End Sub
End Class
