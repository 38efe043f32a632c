' Exports the rows shown in the attendance grid into a copy of a template workbook named after the
' form's title, then fills and saves it through Excel automation. The template is copied first,
' any earlier export with the same name is deleted, and the copy is renamed, so the workbook that
' gets opened starts as a fresh template copy.
Imports Microsoft.Office.Interop.Excel
Public Class AttenceRecordDisplay

    Private Sub 导出至ExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 导出至ExcelToolStripMenuItem.Click
        ' When the grid is empty, a message is shown and no file is created.
        If AttenceRecordDataGridView.RowCount <> 0 Then ''一个非空判断
            Try
                ''复制一份原始的xls到考勤目录下以确保原始文件的完整性，然后使用该备份副本
                System.IO.File.Copy(StartForm.ReturnPath() + "\Config\Example.xls", StartForm.ReturnPath() + "\AttendanceExcel\Example.xls", True)
                Dim strName As String = Me.Text & ".xls"
                Try
                    ''然后给该副本重命名
                    System.IO.File.Delete(StartForm.ReturnPath() + "\AttendanceExcel\" + strName)
                    My.Computer.FileSystem.RenameFile(StartForm.ReturnPath() + "\AttendanceExcel\Example.xls", strName)
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    Exit Sub
                End Try
                AttenceRecordForm.WindowState = FormWindowState.Minimized
                Form.CheckForIllegalCrossThreadCalls = False ''检测是否跨线跳跃
                ''以下是一些常规操作
                Dim ExcelApp As New Microsoft.Office.Interop.Excel.ApplicationClass
                ExcelApp.Application.Workbooks.Open(StartForm.ReturnPath() + "\AttendanceExcel\" + strName)
                ExcelApp.Visible = True
                ' Excel cells are 1-based and row 1 holds headers, so grid column 0 maps to Excel
                ' column 1, and grid row 0 maps to Excel row 2.
                For i As Integer = 1 To AttenceRecordDataGridView.Columns.Count
                    ExcelApp.Cells(1, i) = AttenceRecordDataGridView.Columns(i - 1).HeaderText
                Next
                For i As Integer = 0 To AttenceRecordDataGridView.RowCount - 1
                    For j As Integer = 0 To AttenceRecordDataGridView.ColumnCount - 1
                        ' DBNull cells are written as empty strings; other values have every space
                        ' removed.
                        If AttenceRecordDataGridView(j, i).Value Is DBNull.Value Then
                            ExcelApp.Cells(i + 2, j + 1) = ""
                        Else
                            ExcelApp.Cells(i + 2, j + 1) = Replace(AttenceRecordDataGridView(j, i).Value.ToString(), " ", "")
                        End If

                    Next
                    ExcelApp.Cells.Select()
                    ExcelApp.Selection.Columns.AutoFit()
                Next
                ' Alerts are turned off so Save writes the workbook without a confirmation prompt.
                ExcelApp.Application.DisplayAlerts = False
                ExcelApp.ActiveWorkbook.Save()
            Catch ex As Exception
                MsgBox(ex.ToString())
            End Try
        Else
            MsgBox("该生无记录可导出！")
        End If
    End Sub

End Class
