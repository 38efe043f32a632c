Imports System.Reflection
Imports NPOI.HSSF.UserModel

''' <summary>
''' Importing students from an .xls, exporting a student's records to one, and ending Excel.
''' </summary>
Public Class ExcelTests

    <Fact>
    Public Sub ImportAddsNewStudentsAndSkipsStoredOnes()
        Fresh()
        Seed("2012002", "李四", "男", "2012")
        Dim Book As New HSSFWorkbook
        Dim Sheet = Book.CreateSheet("Sheet1")
        ' A header row, then three students. The inner space in "张 三" is expected to be gone in
        ' the import log and operation record checked below.
        For Each Row As String() In New String()() {New String() {"学号", "姓名", "性别"}, New String() {"2012001", "张 三", "男"}, New String() {"2012002", "李四", "男"}, New String() {"2012003", "王五", "女"}}
            Dim Cells = Sheet.CreateRow(Sheet.PhysicalNumberOfRows)
            For c As Integer = 0 To Row.Length - 1
                Cells.CreateCell(c).SetCellValue(Row(c))
            Next
        Next
        ' The third student's number is rewritten as a numeric cell, 2012003.0, so the import must
        ' read it back as the text "2012003", as the log asserts.
        Sheet.GetRow(3).GetCell(0).SetCellValue(2012003.0)
        Dim Xls As String = Path.Combine(Path.GetTempPath(), "students.xls")
        Using Stream As New FileStream(Xls, FileMode.Create)
            Book.Write(Stream)
        End Using

        Dim Form As New AddInfo_Many_
        Form.Show()
        ' ExcelFilePath is non-public, so reflection sets it in place of a chosen file. Inport is
        ' enabled by hand, and the import is expected to disable it again.
        GetType(AddInfo_Many_).GetField("ExcelFilePath", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, Xls)
        Form.Inport.Enabled = True
        ' 2012002 was already seeded, so of the three rows only 2012001 and 2012003 are added,
        ' giving a count of 2.
        Assert.Equal({"从Excel导入学生信息成功！共添加学生2人"}, Answering(Sub() Form.Inport.PerformClick()))
        Assert.False(Form.Inport.Enabled)
        Assert.Equal({"准备就绪，等待导入数据", "导入学生信息-张三(2012001)", "导入学生信息-王五(2012003)", "从Excel导入学生信息成功！共添加学生2人"}, Form.InportExcelList.Items.Cast(Of String))
        ' A file that is no workbook ends in the import's own failure.
        File.WriteAllText(Xls, "")
        GetType(AddInfo_Many_).GetField("ExcelFilePath", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, Xls)
        Form.Inport.Enabled = True
        ' An empty file is not a workbook: one message box appears, whose text is not checked. The
        ' failure shows in the IsFileSelected label instead.
        Assert.Single(Answering(Sub() Form.Inport.PerformClick()))
        Assert.Equal("文件导入失败！", Form.IsFileSelected.Text)
        Form.Close()

        Dim Students As New DataTable
        Dim DB As New DB_Connection.DB_Connection
        DB.SetPath(Folder)
        DB.ReturnAll(New DataSet, Students)
        ' The seeded student comes first, then the imported ones in sheet order. Each value ends
        ' with a space, the same form Seed stores.
        Assert.Equal({"2012002 ", "2012001 ", "2012003 "}, Students.Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' An empty cell in the sheet is stored as a single space, following the same
        ' trailing-space rule.
        Assert.Equal(" ", Students.Rows(2)("联系电话"))
        Dim AR As New AttenceRecord.AttenceRecord
        AR.SetPath(Folder)
        ' The import also creates an attendance table for each added student, so querying 王五
        ' returns zero rows instead of throwing, unlike a deleted student's table.
        Assert.Equal(0, AR.ReturnSelectStudentRecord("2012003").Rows.Count)
        Dim Record As New Operation.OperationRecord
        Record.SetPath(Folder)
        ' The second row of the operation log is expected to be 王五's import entry, named with the
        ' "从Excel" prefix.
        Assert.Equal("从Excel导入学生信息-王五(2012003)", Record.ReturnAll(New DataTable).Rows(1)("操作"))
    End Sub

    <Fact>
    Public Sub ExportWritesHeadersAndRecordsOrSaysThereAreNone()
        Fresh()
        Seed("2012001", "张三", "男", "2012")
        Dim AR As New AttenceRecord.AttenceRecord
        AR.SetPath(Folder)
        AR.AddRecord("2012001", #12/1/2026#, "迟到", "早上 8点")
        AR.AddRecord("2012001", #12/2/2026#, "请假", "")
        Dim Display As New AttenceRecordDisplay With {.Text = "张三"}
        Display.AttenceRecordDataGridView.DataSource = AR.ReturnSelectStudentRecord("2012001")
        Display.Show()
        ' Exporting a student with records shows no message box. The file is named after the
        ' window's Text and goes under AttendanceExcel.
        Assert.Empty(Answering(Sub() Display.导出至ExcelToolStripMenuItem.PerformClick()))
        Display.Close()

        Dim Sheet As NPOI.SS.UserModel.ISheet
        Using Stream As New FileStream(Path.Combine(Folder, "AttendanceExcel", "张三.xls"), FileMode.Open)
            Sheet = New HSSFWorkbook(Stream).GetSheetAt(0)
        End Using
        Dim Rows = Enumerable.Range(0, 3).Select(Function(r) String.Join("|", Enumerable.Range(0, 3).Select(Function(c) Sheet.GetRow(r).GetCell(c).StringCellValue)))
        ' The header row comes first, and dates are written as yyyy-MM-dd. The space is gone from
        ' "早上 8点", and an empty note stays an empty string.
        Assert.Equal({"日期|类型|备注", "2026-12-01|迟到|早上8点", "2026-12-02|请假|"}, Rows)

        Dim Empty As New AttenceRecordDisplay
        ' Clone copies the table's columns but no rows, so the grid has the right shape and
        ' nothing to export.
        Empty.AttenceRecordDataGridView.DataSource = AR.ReturnSelectStudentRecord("2012001").Clone
        Empty.Show()
        Assert.Equal({"该生无记录可导出！"}, Answering(Sub() Empty.导出至ExcelToolStripMenuItem.PerformClick()))
        Empty.Close()
    End Sub

    <Fact>
    Public Sub KillExcelProcessEndsEveryExcelProcessOnlyWhenConfirmed()
        Dim Excel As String = Path.Combine(Path.GetTempPath(), "EXCEL")
        ' /bin/sleep is copied under the name EXCEL, so a process with that name runs for 60
        ' seconds and the form can find it.
        File.Copy("/bin/sleep", Excel, True)
        Dim Running As Process = Process.Start(Excel, "60")
        Dim Form As New KillExcelProcess
        Form.Show()
        ' Cancel must leave the process running.
        Form.CancelBTN.PerformClick()
        Assert.False(Running.HasExited)
        Form = New KillExcelProcess
        Form.Show()
        Assert.Equal({"已结束Excel进程1个！"}, Answering(Sub() Form.OKBTN.PerformClick()))
        ' WaitForExit(5000) is True only if the process ended within five seconds of OK.
        Assert.True(Running.WaitForExit(5000))
    End Sub
End Class
