''' <summary>
''' Lists each student's id and name from the AttenceRecord data at the path StartForm supplies, and
''' opens one student's attendance records on request. Every handler that reads the list uses
''' SelectedRow, not the grid's current cell: loading, selection changes and the search box set it,
''' and the double-click and menu handlers read it. Those two handlers build the same
''' AttenceRecordDisplay child window, using column 0 as the lookup key and column 1 as the title.
''' The search box picks the first student whose id or name matches the typed text.
''' </summary>
Public Class AttenceRecordForm

    ''' <summary>
    ''' Row index of the chosen student; column 0 holds the id and column 1 the name.
    ''' </summary>
    Dim SelectedRow As Integer = 0

    Private Sub AttenceRecordForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An empty list leaves CurrentCell as Nothing; the exception is swallowed and SelectedRow
        ' stays 0.
        Try

            Dim DBS As New DataTable
            Dim AR As New AttenceRecord.AttenceRecord
            Dim Path As String = StartForm.ReturnPath

            AR.SetPath(Path)
            ' The table from ReturnStudentIdAndName is bound directly as the grid's source.
            Me.StudentListDataGridView.DataSource = AR.ReturnStudentIdAndName(DBS)
            ' Mono sizes AllCells columns only as they are added, before the rows.
            Me.StudentListDataGridView.AutoResizeColumns()
            SelectedRow = StudentListDataGridView.CurrentCell.RowIndex

        Catch ex As Exception

        End Try

    End Sub

    '双击学生列表,查询学生考勤信息
    Private Sub StudentListDataGridView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudentListDataGridView.DoubleClick

        ' An empty list has no student to open.
        If StudentListDataGridView.RowCount = 0 Then Exit Sub
        Dim AR As New AttenceRecord.AttenceRecord
        Dim Path As String = StartForm.ReturnPath
        AR.SetPath(Path)

        Dim AD As New AttenceRecordDisplay
        With AD
            ' The id in column 0 is the only key passed to the record query.
            .AttenceRecordDataGridView.DataSource = AR.ReturnSelectStudentRecord(Me.StudentListDataGridView.Item(0, SelectedRow).Value.ToString)

            .Text = Me.StudentListDataGridView.Item(1, SelectedRow).Value.ToString
            ' The display opens inside this form as its MDI child.
            .MdiParent = Me
            .Show()
            ' Sized once shown: under Mono, showing the window resets the widths.
            .AttenceRecordDataGridView.AutoResizeColumns()
        End With

    End Sub

    Private Sub StudentListDataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudentListDataGridView.SelectionChanged

        ' Keeps SelectedRow in step with clicks and arrow keys.
        SelectedRow = StudentListDataGridView.CurrentCell.RowIndex

    End Sub

    Private Sub 查看该生考勤信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看该生考勤信息ToolStripMenuItem.Click

        ' Same path as the double-click handler, reached from the menu.
        If StudentListDataGridView.RowCount = 0 Then Exit Sub
        Dim AR As New AttenceRecord.AttenceRecord
        Dim Path As String = StartForm.ReturnPath
        AR.SetPath(Path)

        Dim AD As New AttenceRecordDisplay
        With AD
            .AttenceRecordDataGridView.DataSource = AR.ReturnSelectStudentRecord(Me.StudentListDataGridView.Item(0, SelectedRow).Value.ToString)
            .Text = Me.StudentListDataGridView.Item(1, SelectedRow).Value.ToString
            .MdiParent = Me
            .Show()
            ' Sized once shown: under Mono, showing the window resets the widths.
            .AttenceRecordDataGridView.AutoResizeColumns()
        End With

    End Sub

    '快速检索学生信息
    Private Sub Search_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search.TextChanged

        Try

            Dim Row As Integer = StudentListDataGridView.Rows.Count

            For i As Integer = 0 To Row

                ' The match is exact and case-sensitive, and spaces are stripped only from the
                ' cell, so a cell holding "Li Ming" matches the search "LiMing".
                If String.Compare(Search.Text, Replace(StudentListDataGridView.Item(0, i).Value.ToString, " ", "")) = 0 Or _
                String.Compare(Search.Text, Replace(StudentListDataGridView.Item(1, i).Value.ToString, " ", "")) = 0 Then
                    Me.StudentListDataGridView.Rows(i).Selected = True
                    Me.SelectedRow = i
                    ' Scrolls the matched row to the top of the visible list.
                    Me.StudentListDataGridView.FirstDisplayedScrollingRowIndex = i
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 添加学生考勤记录ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加学生考勤记录ToolStripMenuItem.Click

        ' Opens the add-record dialog modally on its default instance.
        AddAttenceRecord.ShowDialog()
    End Sub
End Class
