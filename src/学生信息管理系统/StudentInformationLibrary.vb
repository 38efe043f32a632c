' Lists every stored student in a grid and opens a student's record from it in a details, edit or
' delete flow. The load handler fills the grid and the window title's student count, and disables
' deleting when StartForm.ReturnRole is 1. SelectedRow is the shared state: the selection handler
' and a search hit set it, and the double-click and context-menu handlers read columns 0 to 15 of
' that row to fill a Display or EditStudentInformation form. Both editing and deleting end by
' reloading all rows, and deleting also removes the student's photo files and attendance table and
' can log the action.
Imports F_Photo.FindPhoto
Imports AttenceRecord
Imports Operation
Imports F_Photo
Imports DB_Connection
Imports System.IO

Public Class StudentInformationLibrary
    ''' <summary>
    ''' Grid row that every context-menu action and the double-click act on; it starts at 0, so
    ''' before any selection they use the first row.
    ''' </summary>
    Dim SelectedRow As Integer = 0
    ''' <summary>
    ''' Row count shown in the title; it is taken from the DataTable passed to ReturnAll, not from
    ''' the bound grid.
    ''' </summary>
    Dim S_count As Integer = 0
    Dim OperationRecord As New Operation.OperationRecord
    ''' <summary>
    ''' Field initializers run when the form is built, so StartForm.ReturnPath must already hold the
    ''' data folder by then; APath reads the same value for the attendance records.
    ''' </summary>
    Dim OPath As String = StartForm.ReturnPath
    Dim AR As New AttenceRecord.AttenceRecord
    Dim APath As String = StartForm.ReturnPath

    ''' <summary>
    ''' Clears the box on every click, not only the first, so clicking again after typing also
    ''' erases the typed query.
    ''' </summary>
    Private Sub Search_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Search.MouseClick
        Search.Text = Nothing
        Search.ForeColor = Color.Black
    End Sub

    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        ' The prompt text counts as no input, so a search is never run for it.
        If String.Compare(Search.Text, "请在此输入学生学号或姓名进行快速查询") = 0 Then
            MsgBox("请先输入搜索内容！")
            Exit Sub
        ElseIf Search.Text = Nothing Then
            MsgBox("请先输入搜索内容！")
            Exit Sub
        End If
        Dim c As Integer
        c = StudentInformationDataGridView.Rows.Count
        ' Scans rows in order and stops at the first hit, so with duplicate names only the first
        ' matching row is shown.
        For i As Integer = 0 To c - 1 Step 1
            Try
                ' The query must match the whole cell exactly, with case, after spaces are removed
                ' from the cell only; for example a name cell "张 三" matches the query 张三, but a
                ' query with a space never matches it. Or evaluates both sides, so both cells are
                ' read for every row.
                If String.Compare(Search.Text, Replace(StudentInformationDataGridView.Item(0, i).Value.ToString, " ", "")) = 0 Or String.Compare(Search.Text, Replace(StudentInformationDataGridView.Item(1, i).Value.ToString, " ", "")) = 0 Then
                    Dim Show As New Display
                    StudentInformationDataGridView.Rows(i).Selected = True
                    ' Sets SelectedRow so the context menu then acts on the found row.
                    SelectedRow = StudentInformationDataGridView.Rows(i).Index
                    ' Scrolls so the found row is the top visible row.
                    StudentInformationDataGridView.FirstDisplayedScrollingRowIndex = i


                    Show.Text = StudentInformationDataGridView.Item(1, i).Value.ToString
                    Show.SchoolID.Text = StudentInformationDataGridView.Item(0, i).Value.ToString
                    Show.StudentName.Text = StudentInformationDataGridView.Item(1, i).Value.ToString
                    Show.Sex.Text = StudentInformationDataGridView.Item(2, i).Value.ToString
                    Show.PhoneNumber.Text = StudentInformationDataGridView.Item(3, i).Value.ToString
                    Show.Nation.Text = StudentInformationDataGridView.Item(4, i).Value.ToString
                    Show.Dormitory.Text = StudentInformationDataGridView.Item(5, i).Value.ToString
                    Show.PersonalID.Text = StudentInformationDataGridView.Item(6, i).Value.ToString
                    Show.Grade.Text = StudentInformationDataGridView.Item(7, i).Value.ToString
                    Show.Major.Text = StudentInformationDataGridView.Item(8, i).Value.ToString
                    Show.InClass.Text = StudentInformationDataGridView.Item(9, i).Value.ToString
                    Show.Party.Text = StudentInformationDataGridView.Item(10, i).Value.ToString
                    Show.HomeAddress.Text = StudentInformationDataGridView.Item(11, i).Value.ToString
                    Show.PostNumber.Text = StudentInformationDataGridView.Item(12, i).Value.ToString
                    Show.FNumber.Text = StudentInformationDataGridView.Item(13, i).Value.ToString
                    Show.MNumber.Text = StudentInformationDataGridView.Item(14, i).Value.ToString
                    Show.Tips.Text = StudentInformationDataGridView.Item(15, i).Value.ToString

                    ' Modal, so the loop waits here and then exits; unlike the other paths, the
                    ' search does not load the photo.
                    Show.ShowDialog()
                    Exit For
                End If
            Catch ex As Exception
                ' An exception on one row is shown and the scan goes on to the next row.
                MsgBox(ex.ToString)
            End Try
        Next
    End Sub

    Private Sub StudentInformationLibrary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The blank status label keeps 搜索 beside the search box; Mono measures blanks as nothing.
        ToolStripStatusLabel1.AutoSize = False
        ToolStripStatusLabel1.Width = Search.Width + 2
        ' Role 1 cannot delete; this is set again on every reload, because the edit handler calls
        ' this method.
        If StartForm.ReturnRole = 1 Then
            删除该学生信息ToolStripMenuItem.Enabled = False
        Else
            删除该学生信息ToolStripMenuItem.Enabled = True
        End If
        '刷新学生信息库（StudentInformationDataGridView）
        Dim DB1 As New DB_Connection.DB_Connection
        Dim DBPath As String = StartForm.ReturnPath
        DB1.SetPath(DBPath)
        Dim ds As New DataSet
        Dim dt As New DataTable
        ' ReturnAll fills both the DataSet, whose first table is bound to the grid, and dt, which
        ' supplies the count.
        DB1.ReturnAll(ds, dt)
        StudentInformationDataGridView.DataSource = ds.Tables(0)
        S_count = dt.Rows.Count
        Me.Text = "学生信息库—[共有学生" & S_count.ToString & "名]"
    End Sub

    Private Sub StudentInformationDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StudentInformationDataGridView.CellDoubleClick
        ' Uses SelectedRow rather than e.RowIndex and opens the Display non-modally, so several can
        ' be open at once.
        Dim show As New Display
        Dim Photo As New F_Photo.FindPhoto
        ' The lookup is keyed by the school number in column 0 and runs twice, once to test and
        ' once to read; when it gives Nothing, the photo box stays empty.
        If Photo.FindStudentPhoto(StudentInformationDataGridView.Item(0, SelectedRow).Value) <> Nothing Then
            ' Read from a copy in memory, so the photo file is not held open.
            show.StudentPhoto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Photo.FindStudentPhoto(StudentInformationDataGridView.Item(0, SelectedRow).Value))))
        End If
        ' Each field has its own Try, so one failing column leaves that field at its default and
        ' the others are still filled. Assigning the cell's Object value converts it to String,
        ' and a DBNull cell fails that conversion, so a blank database field is skipped here.
        Try
            show.Text = StudentInformationDataGridView.Item(1, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.SchoolID.Text = StudentInformationDataGridView.Item(0, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.StudentName.Text = StudentInformationDataGridView.Item(1, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.Sex.Text = StudentInformationDataGridView.Item(2, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.PhoneNumber.Text = StudentInformationDataGridView.Item(3, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.Nation.Text = StudentInformationDataGridView.Item(4, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.Dormitory.Text = StudentInformationDataGridView.Item(5, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.PersonalID.Text = StudentInformationDataGridView.Item(6, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.Grade.Text = StudentInformationDataGridView.Item(7, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.Major.Text = StudentInformationDataGridView.Item(8, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.InClass.Text = StudentInformationDataGridView.Item(9, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.Party.Text = StudentInformationDataGridView.Item(10, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.HomeAddress.Text = StudentInformationDataGridView.Item(11, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.PostNumber.Text = StudentInformationDataGridView.Item(12, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.FNumber.Text = StudentInformationDataGridView.Item(13, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.MNumber.Text = StudentInformationDataGridView.Item(14, SelectedRow).Value
        Catch ex As Exception
        End Try
        Try
            show.Tips.Text = StudentInformationDataGridView.Item(15, SelectedRow).Value
        Catch ex As Exception
        End Try
        show.Show()
    End Sub

    ''' <summary>
    ''' Keeps SelectedRow in step with the current cell, whether it moves by mouse, keyboard or a
    ''' reset CurrentCell.
    ''' </summary>
    Private Sub StudentInformationDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StudentInformationDataGridView.SelectionChanged
        Try
            ' CurrentCell is Nothing while the grid has no current cell, such as with no rows. The
            ' Try then leaves SelectedRow at its previous value.
            SelectedRow = StudentInformationDataGridView.CurrentCell.RowIndex
        Catch ex As Exception
        End Try
    End Sub

    Private Sub 显示该学生详细信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示该学生详细信息ToolStripMenuItem.Click
        ' An exception here, such as from reading the photo, is shown and no Display opens.
        Try
            Dim show As New Display
            Dim Photo As New F_Photo.FindPhoto
            If Photo.FindStudentPhoto(StudentInformationDataGridView.Item(0, SelectedRow).Value) <> Nothing Then
                show.StudentPhoto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Photo.FindStudentPhoto(StudentInformationDataGridView.Item(0, SelectedRow).Value))))
            End If
            ' Unlike the double-click path, these use ToString, so a DBNull cell shows as an empty
            ' string; the first four fields share the outer Try, so a failure there stops the
            ' whole form from opening.
            show.Text = StudentInformationDataGridView.Item(1, SelectedRow).Value.ToString
            show.SchoolID.Text = StudentInformationDataGridView.Item(0, SelectedRow).Value.ToString
            show.StudentName.Text = StudentInformationDataGridView.Item(1, SelectedRow).Value.ToString
            show.Sex.Text = StudentInformationDataGridView.Item(2, SelectedRow).Value.ToString
            ' From the phone number on, each field again fails on its own without stopping the
            ' rest.
            Try
                show.PhoneNumber.Text = StudentInformationDataGridView.Item(3, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.Nation.Text = StudentInformationDataGridView.Item(4, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.Dormitory.Text = StudentInformationDataGridView.Item(5, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.PersonalID.Text = StudentInformationDataGridView.Item(6, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.Grade.Text = StudentInformationDataGridView.Item(7, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.Major.Text = StudentInformationDataGridView.Item(8, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.InClass.Text = StudentInformationDataGridView.Item(9, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.Party.Text = StudentInformationDataGridView.Item(10, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.HomeAddress.Text = StudentInformationDataGridView.Item(11, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.PostNumber.Text = StudentInformationDataGridView.Item(12, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.FNumber.Text = StudentInformationDataGridView.Item(13, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.MNumber.Text = StudentInformationDataGridView.Item(14, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try
            Try
                show.Tips.Text = StudentInformationDataGridView.Item(15, SelectedRow).Value.ToString
            Catch ex As Exception
            End Try

            ' Non-modal, like the double-click path.
            show.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub 编辑选中学生信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 编辑选中学生信息ToolStripMenuItem.Click
        ' Any exception in this handler is shown, as in the details handler.
        Try
            ' Fields are filled the same way as in the double-click handler, with per-field Try
            ' blocks and Object-to-String assignment.
            Dim Show As New EditStudentInformation
            Dim Photo As New F_Photo.FindPhoto
            If Photo.FindStudentPhoto(StudentInformationDataGridView.Item(0, SelectedRow).Value) <> Nothing Then
                Show.StudentPhoto.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Photo.FindStudentPhoto(StudentInformationDataGridView.Item(0, SelectedRow).Value))))
            End If
            With Show
                Try
                    .Text = StudentInformationDataGridView.Item(1, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .SchoolID.Text = StudentInformationDataGridView.Item(0, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .StudentName.Text = StudentInformationDataGridView.Item(1, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .Sex.Text = StudentInformationDataGridView.Item(2, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .PhoneNumber.Text = StudentInformationDataGridView.Item(3, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .Nation.Text = StudentInformationDataGridView.Item(4, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .Dormitory.Text = StudentInformationDataGridView.Item(5, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .PersonalID.Text = StudentInformationDataGridView.Item(6, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .Grade.Text = StudentInformationDataGridView.Item(7, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .Major.Text = StudentInformationDataGridView.Item(8, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .InClass.Text = StudentInformationDataGridView.Item(9, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .Party.Text = StudentInformationDataGridView.Item(10, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .HomeAddress.Text = StudentInformationDataGridView.Item(11, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .PostNumber.Text = StudentInformationDataGridView.Item(12, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .FNumber.Text = StudentInformationDataGridView.Item(13, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .MNumber.Text = StudentInformationDataGridView.Item(14, SelectedRow).Value
                Catch ex As Exception
                End Try
                Try
                .Tips.Text = StudentInformationDataGridView.Item(15, SelectedRow).Value
                Catch ex As Exception
                End Try

            End With
            ' The photo chooser is switched on only when no photo was found; otherwise it stays as
            ' EditStudentInformation set it.
            If Show.StudentPhoto.Image Is Nothing Then
                Show.ChoicePhotoButton.Enabled = True
            End If
            ' Modal, so the reload below runs only after the edit form closes.
            Show.ShowDialog()
            ' The list and count show the stored rows again, as after a delete; the edited row stays chosen.
            Dim Row As Integer = SelectedRow
            StudentInformationLibrary_Load(sender, e)
            ' Making this the current cell selects and scrolls to the row and, through
            ' SelectionChanged, sets SelectedRow back to Row. If fewer rows come back than Row
            ' needs, this throws and the outer Catch shows it.
            StudentInformationDataGridView.CurrentCell = StudentInformationDataGridView.Item(0, Row)
            ' Mono sizes the columns of a shown grid before the rows arrive.
            StudentInformationDataGridView.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Steps run in this order: photo files, attendance table, optional log, database row, reload.
    ''' Any exception gives one general failure message, and steps already done are not undone.
    ''' </summary>
    Private Sub 删除该学生信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除该学生信息ToolStripMenuItem.Click
        Try
            If MsgBox("是否删除该学生信息？删除后将无法恢复！", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ' Photos are looked for as <data folder>\S_Photo\<school number> with the
                ' extensions .jpg, .JPG, .bmp and .BMP.
                If Not File.Exists(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".jpg") Or _
                Not File.Exists(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".JPG") Or _
                Not File.Exists(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".bmp") Or _
                Not File.Exists(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".BMP") Then
                    File.Delete(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".jpg")
                    File.Delete(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".JPG")
                    File.Delete(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".bmp")
                    File.Delete(StartForm.ReturnPath + "\S_Photo\" + StudentInformationDataGridView.Item(0, SelectedRow).Value + ".BMP")
                End If
                ' Removes the student's attendance table, keyed by the school number in column 0.
                AR.SetPath(APath)
                AR.DeleteTable(StudentInformationDataGridView.Item(0, SelectedRow).Value)
                OperationRecord.SetPath(OPath)
                ' Logging happens only when StartForm.ReturnCheckDel is 1; the entry has the time,
                ' the student's name and number, and the user shown on MainForm.
                If StartForm.ReturnCheckDel = 1 Then
                    ' Logging runs before DeleteStudentInfo and the reload because name and number
                    ' are read from grid row SelectedRow. After rebinding, SelectedRow may point to
                    ' another student.
                    OperationRecord.AddRecord(Date.Now, "删除学生信息-" + StudentInformationDataGridView.Item(1, SelectedRow).Value.ToString + "(" + StudentInformationDataGridView.Item(0, SelectedRow).Value.ToString + ")", MainForm.User.Text)
                End If
                Dim DB1 As New DB_Connection.DB_Connection
                Dim DBPath As String = StartForm.ReturnPath
                DB1.SetPath(DBPath)
                ' Deletes by the school number in column 0, read before the grid is rebound.
                DB1.DeleteStudentInfo(StudentInformationDataGridView.Item(0, SelectedRow).Value)
                Dim ds As New DataSet
                Dim dt As New DataTable
                DB1.ReturnAll(ds, dt)
                ' Rebinding replaces the rows; SelectedRow changes only when SelectionChanged fires.
                StudentInformationDataGridView.DataSource = ds.Tables(0)
                ' Unlike the load handler, this sizes columns again because the grid is already
                ' showing when it is rebound.
                StudentInformationDataGridView.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
                S_count = dt.Rows.Count
                Me.Text = "学生信息库—[共有学生" & S_count.ToString & "名]"
                MsgBox("删除学生信息成功！")
            End If
        Catch ex As Exception
            ' The message hides which step failed; the exception itself is not shown.
            MsgBox("删除失败！请重试！")
        End Try
    End Sub

    ''' <summary>
    ''' Empty: a click on cell content does only the grid's own selecting, which SelectionChanged
    ''' records.
    ''' </summary>
    Private Sub StudentInformationDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StudentInformationDataGridView.CellContentClick

    End Sub
End Class
