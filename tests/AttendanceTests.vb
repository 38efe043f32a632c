Imports System.Reflection

''' <summary>
''' Adding attendance records through AddAttenceRecord and viewing them from AttenceRecordForm.
''' </summary>
Public Class AttendanceTests

    <Fact>
    Public Sub AddedRecordsShowInTheStudentsWindowOnly()
        Fresh()
        ' With no students, neither the menu nor a double-click opens a window.
        Dim Empty As New AttenceRecordForm
        Empty.Show()
        Empty.查看该生考勤信息ToolStripMenuItem.PerformClick()
        ' OnDoubleClick is protected on Control, so reflection raises the grid's double-click as a
        ' user would; with no student rows, neither path may open an MDI child.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Empty.StudentListDataGridView, {EventArgs.Empty})
        Assert.Empty(Empty.MdiChildren)
        Empty.Close()

        Seed("2012001", "张三", "男", "2012")
        Seed("2012002", "李四", "男", "2012")
        Dim Add As New AddAttenceRecord
        Add.Show()
        ' Answering returns the texts of the message boxes opened during the click. Adding before
        ' any student is chosen gives exactly this one prompt.
        Assert.Equal({"请选择学生！"}, Answering(Sub() Add.AddBTN.PerformClick()))
        Add.Student.SelectedIndex = 0
        Add.RecordDate.Value = #12/1/2026#
        Add.Kind.Text = "旷课"
        Add.Note.Text = "第一节"
        Assert.Equal({"添加考勤记录成功！"}, Answering(Sub() Add.AddBTN.PerformClick()))
        Add.Kind.Text = "早退"
        ' A second record for the same student and date with another kind; the grid below expects
        ' both, in the order they were added.
        Answering(Sub() Add.AddBTN.PerformClick())
        Add.Close()

        Dim List As New AttenceRecordForm
        List.Show()
        Assert.Equal(2, List.StudentListDataGridView.Rows.Count)
        ' Searching works by name here and by student number next. Each window is titled with the
        ' stored name, which keeps the trailing space Seed adds.
        List.Search.Text = "张三"
        List.查看该生考勤信息ToolStripMenuItem.PerformClick()
        List.Search.Text = "2012002"
        List.查看该生考勤信息ToolStripMenuItem.PerformClick()
        Dim Shown = List.MdiChildren.Cast(Of AttenceRecordDisplay).ToList
        Assert.Equal({"张三 ", "李四 "}, Shown.Select(Function(f) f.Text))
        Assert.Equal({"2026-12-01|旷课|第一节", "2026-12-01|早退|"}, Shown(0).AttenceRecordDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))))
        ' 李四 has an attendance table but no records, so the window opens with zero rows rather
        ' than failing.
        Assert.Equal(0, Shown(1).AttenceRecordDataGridView.Rows.Count)
        List.Close()
    End Sub
End Class
