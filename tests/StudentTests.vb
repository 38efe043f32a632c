Imports System.Reflection

''' <summary>
''' Adding a student, the library (list, show, edit, delete) and the filter, through the forms.
''' </summary>
Public Class StudentTests

    Private Function Students() As DataTable
        Dim DB As New DB_Connection.DB_Connection
        DB.SetPath(Folder)
        Dim dt As New DataTable
        DB.ReturnAll(New DataSet, dt)
        Return dt
    End Function

    ''' <summary>
    ''' AddInfo is filled like a user would fill it. Passing Nothing as Photo leaves no photo
    ''' chosen.
    ''' </summary>
    Private Function Add(ByVal ID As String, ByVal Name As String, Optional ByVal Photo As String = Nothing) As List(Of String)
        Dim Form As New AddInfo
        Form.Show()
        Form.SchoolID.Text = ID
        Form.StudentName.Text = Name
        Form.SexBox.Text = "女"
        Form.NationBox.SelectedIndex = 0
        ' PhotoFile is a non-public field declared on EditStudentInformation, which AddInfo
        ' inherits. GetField on the derived type would not return a private field of its base, so
        ' the base type is named.
        GetType(EditStudentInformation).GetField("PhotoFile", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, Photo)
        Add = Answering(Sub() Form.SaveButton.PerformClick())
        ' Disposed here, so each call starts with a new form.
        Form.Dispose()
    End Function

    Private Function Photo() As String
        ' A 4×4 JPEG in the temp folder, enough for the form to copy into S_Photo.
        Photo = Path.Combine(Path.GetTempPath(), "photo.jpg")
        Using Image As New Drawing.Bitmap(4, 4)
            Image.Save(Photo, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
    End Function

    <Fact>
    Public Sub AddStoresRowPhotoAndTableAndRefusesEmptyOrStoredNumber()
        Fresh()
        Assert.Equal({"保存学生信息成功！"}, Add("2012001", "张三", Photo()))
        ' An empty student number is refused before any lookup.
        Assert.Equal({"学号和姓名不能为空！"}, Add("", "李四"))
        ' A stored number is refused whatever the name, so the table keeps a single row.
        Assert.Equal({"该学号已存在！"}, Add("2012001", "李四"))
        Dim Row As DataRow = Students().Rows.Cast(Of DataRow).Single
        ' Values entered through the form are stored without the trailing space that Seed's values
        ' carry.
        Assert.Equal({"2012001", "张三", "女", "", "汉族"}, Row.ItemArray.Take(5))
        Assert.True(File.Exists(Path.Combine(Folder, "S_Photo", "2012001.jpg")))
        Dim AR As New AttenceRecord.AttenceRecord
        AR.SetPath(Folder)
        ' Adding a student also creates an attendance table with the three columns 日期, 类型 and 备注.
        Assert.Equal({"日期", "类型", "备注"}, AR.ReturnSelectStudentRecord("2012001").Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
    End Sub

    <Fact>
    Public Sub LibraryListsShowsEditsAndDeletes()
        Fresh()
        Seed("2012002", "李四", "男", "2012")
        Add("2012001", "张三", Photo())
        Dim Library As New StudentInformationLibrary
        Library.Show()
        ' The title counts both the seeded and the added student.
        Assert.Equal("学生信息库—[共有学生2名]", Library.Text)

        Library.Search.Text = "张三"
        ' The status-label search answers with the found name. The menu items that follow are
        ' expected to act on 张三.
        Assert.Equal({"张三"}, Answering(Sub() Library.ToolStripStatusLabel2.PerformClick()))
        Library.显示该学生详细信息ToolStripMenuItem.PerformClick()
        ' The details window is not an MDI child, so it is found among the open forms.
        Dim Shown As Display = Application.OpenForms.OfType(Of Display).Single
        Assert.Equal("2012001", Shown.SchoolID.Text)
        Assert.NotNull(Shown.StudentPhoto.Image)
        Shown.Close()

        ' The edit window is modal. Answering hands it to this lambda through BeginInvoke, so the
        ' edits and the save run inside the dialog's own loop.
        Answering(Sub() Library.编辑选中学生信息ToolStripMenuItem.PerformClick(), Sub(Box)
                                                                              Dim Edit As EditStudentInformation = Box
                                                                              Edit.Major.Text = "软件工程"
                                                                              Edit.SaveButton.PerformClick()
                                                                          End Sub)
        ' Column 8 holds the major. 张三 is the second row, because the seeded student was stored
        ' first.
        Assert.Equal("软件工程", Library.StudentInformationDataGridView(8, 1).Value)

        ' The confirmation is answered with its first button (OK), so the deletion goes on and
        ' reports success.
        Assert.Equal({"是否删除该学生信息？删除后将无法恢复！", "删除学生信息成功！"}, Answering(Sub() Library.删除该学生信息ToolStripMenuItem.PerformClick()))
        Assert.Equal("学生信息库—[共有学生1名]", Library.Text)
        Assert.Equal({"2012002 "}, Students().Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' Deleting also removes the student's photo file.
        Assert.False(File.Exists(Path.Combine(Folder, "S_Photo", "2012001.jpg")))
        Dim AR As New AttenceRecord.AttenceRecord
        AR.SetPath(Folder)
        ' The attendance table is dropped with the student, so querying it now throws.
        Assert.ThrowsAny(Of Exception)(Function() AR.ReturnSelectStudentRecord("2012001"))
        Dim Record As New OperationRecord
        Record.Show()
        ' The deletion is the first entry in the operation log, with its text in column 1.
        Assert.Equal("删除学生信息-张三(2012001)", Record.UsualDataGridView(1, 0).Value)
        Record.Close()
        Library.Close()
    End Sub

    <Fact>
    Public Sub FilterShowsMatchesInsideItsWindowOrSaysNone()
        Fresh()
        Seed("2012001", "张三", "男", "2012")
        Seed("2012002", "李四", "女", "2012")
        Seed("2013001", "王五", "男", "2013")
        Dim Filter As New StudentInfoFilter
        Filter.Show()
        Filter.Sex.Text = "男"
        Filter.Grade.Text = "2012"
        Filter.Search.PerformClick()
        ' The result opens as the filter's only MDI child. Only 张三 is both 男 and in grade 2012.
        Dim Result As DisplayTable = Filter.MdiChildren.Single
        Assert.Equal("共有1名学生符合条件", Result.CountLabel.Text)
        ' Seeded values keep their trailing space in the result grid.
        Assert.Equal("张三 ", Result.ResultDataGridView(1, 0).Value)
        Filter.Grade.Text = "2014"
        Assert.Equal({"没有符合条件的条目！"}, Answering(Sub() Filter.Search.PerformClick()))
        Filter.Close()
    End Sub

    <Fact>
    Public Sub ReturnStringOpensWhereOnceAndJoinsTheRestWithAnd()
        Dim Filter As New StudentInfoFilter
        ' The six entries are sex, nation and four more conditions, where 不限 means no condition.
        ' With all six at 不限, the query has no WHERE and ends with a space.
        Assert.Equal("SELECT * FROM [Student] ", Filter.ReturnString({"不限", "不限", "不限", "不限", "不限", "不限"}).ToString)
        ' With only the nation set, WHERE follows two spaces; with sex set first, as next, it
        ' follows one. The test fixes both exact strings.
        Assert.Equal("SELECT * FROM [Student]  WHERE [民族]='汉族'", Filter.ReturnString({"不限", "汉族", "不限", "不限", "不限", "不限"}).ToString)
        ' The quote in "1'班" is doubled, so it stays inside the SQL literal. The two set
        ' conditions are joined by a single AND.
        Assert.Equal("SELECT * FROM [Student] WHERE [性别]='男' AND [班级]='1''班'", Filter.ReturnString({"男", "不限", "不限", "不限", "1'班", "不限"}).ToString)
    End Sub
End Class
