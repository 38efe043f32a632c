''' <summary>
''' Adds one attendance record (date, kind and note) to the chosen student's table.
''' </summary>
Public Class AddAttenceRecord
    ''' <summary>
    ''' One form-wide instance; Load gives it the program folder before any other call, since every
    ''' query builds its connection string from that path.
    ''' </summary>
    Private AR As New AttenceRecord.AttenceRecord

    Private Sub AddAttenceRecord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AR.SetPath(StartForm.ReturnPath)
        Student.DisplayMember = "姓名"
        Student.ValueMember = "学号"
        Student.DataSource = AR.ReturnStudentIdAndName(New DataTable)
        ' Nothing is preselected, so SelectedValue stays Nothing and AddBTN refuses to add until a
        ' student is picked.
        Student.SelectedIndex = -1
        Kind.SelectedIndex = 0
    End Sub

    Private Sub AddBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBTN.Click
        If Student.SelectedValue Is Nothing Then
            MsgBox("请选择学生！")
            Exit Sub
        End If
        ' SelectedValue is the chosen student's 学号, so the row goes into that student's table.
        AR.AddRecord(Student.SelectedValue, RecordDate.Value, Kind.Text, Note.Text)
        MsgBox("添加考勤记录成功！")
        ' Only the note is cleared; student, date and kind stay, so several records can be added
        ' in a row.
        Note.Text = Nothing
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        Me.Close()
    End Sub
End Class
