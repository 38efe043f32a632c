' Imports students in bulk from an Excel workbook into the Student table of an Access database
' through OLE DB, driven by a form where the user picks a file and starts the import. Excel
' automation reads the rows of the first worksheet. Rows whose cleaned column A value is already
' stored as 学号 are skipped. For each new row the code inserts sixteen column values, calls
' AttenceRecord.CreatTable with the ID, lists the student in the form, and may write an operation
' log entry. The button state, ExcelFilePath and the optional Excel process kill tie the handlers
' together.
Imports System.Data.Common
Imports System.Text
Imports System.Data.OleDb
Imports System
Imports AttenceRecord
Imports Microsoft.Office.Interop

Public Class AddInfo_Many_

    Private AR As New AttenceRecord.AttenceRecord
    ''' <summary>
    ''' APath and OPath both take StartForm.ReturnPath and are passed to SetPath on the attendance
    ''' and operation record objects before each use.
    ''' </summary>
    Private APath As String = StartForm.ReturnPath
    Private ExcelFilePath As String = Nothing
    ''' <summary>
    ''' The database folder is resolved against the current directory, so the .mdb files are looked
    ''' up in D_Base under wherever the process was started.
    ''' </summary>
    Private Pathstr As String = My.Computer.FileSystem.CurrentDirectory & "\D_Base\"
    ''' <summary>
    ''' Set to 1 or 0 by the KillAllExcelProcess check box and read by Inport_Click after the import
    ''' returns.
    ''' </summary>
    Private IsKillExcellProcess As Integer = 0
    Private OperationRecord As New Operation.OperationRecord
    Private OPath As String = StartForm.ReturnPath

    ''' <summary>
    ''' Builds a Jet OLE DB connection string for ActiveData_A.mdb in the same D_Base folder.
    ''' </summary>
    Protected Friend Function DB_ConStrR()
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Pathstr & "ActiveData_A.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Function
    ''' <summary>
    ''' Connection string for ActiveData_1.mdb, which holds the Student table used by both the
    ''' duplicate check and the inserts.
    ''' </summary>
    Protected Friend Function DB_ConStr()
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Pathstr & "ActiveData_1.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Function

    ''' <summary>
    ''' Returns 0 when no Student row has 学号 equal to ID and 1 when at least one does; InportExcel
    ''' imports a row only on 0.
    ''' </summary>
    Private Function CheckDataExist(ByVal ID As String)
        Dim conn As New OleDb.OleDbConnection  '声明连接 
        conn.ConnectionString = DB_ConStr()  '记录连接信息 
        conn.Open()  '连接 
        Dim sb As New StringBuilder() '查询数据库，返回LIST,先写SQL查询语句

        sb.Append("SELECT * FROM [Student] WHERE 学号=").Append(ID)
        ' The ID is bound as a parameter, so the query does not depend on how the ID text is
        ' quoted.
        Dim da As New OleDbCommand("SELECT * FROM [Student] WHERE 学号=@V1", conn)
        da.Parameters.AddWithValue("@V1", ID)
        Dim oda As New OleDbDataAdapter ' 创建一个数据库适配器对象 
        Dim ds As New DataSet '创建一个数据集 
        oda.SelectCommand = da  '设置查询命令
        oda.Fill(ds) '用查询结果填充数据集 
        conn.Close()

        If ds.Tables(0).Rows.Count = 0 Then
            Return 0
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Disposing on FormClosing means the form cannot be shown again after it is closed.
    ''' </summary>
    Private Sub WithClosing() Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub AddInfo_Many__Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '不检查线程安全
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub SelectExcelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectExcelFile.Click
        ' Clearing FileName first keeps the previous choice from being preselected when the dialog
        ' reopens.
        Me.OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ExcelFilePath = Me.OpenFileDialog1.FileName
            Inport.Enabled = True
            Me.IsFileSelected.Text = "已选定文件"
            Me.IsFileSelected.ForeColor = Color.Red
        End If
    End Sub

    Private Sub GiveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiveUp.Click
        ExcelFilePath = Nothing
        Me.IsFileSelected.Text = "未选定文件"
        Inport.Enabled = False
        Me.IsFileSelected.ForeColor = Color.Black

        ' Closing disposes the form (WithClosing); disposing it first leaves MainForm disabled
        ' under Mono.
        Me.Close()
    End Sub

    Private Sub InportExcel()
        Me.IsFileSelected.Text = "正在导入文件"
        Me.IsFileSelected.ForeColor = Color.Blue


        ' The counter of rows actually inserted, shown in the final message; rows skipped as
        ' duplicates are not counted.
        Dim INDEX As String = 0

        Me.InportProgress.Visible = True

        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = DB_ConStr()  '记录连接信息 
        cn.Open()  '连接 

        Dim da As New OleDb.OleDbCommand

        Dim xlsApp As Excel.Application '启动Excel进程
        xlsApp = CreateObject("Excel.Application")
        Try
            Dim xlsBook As Excel.Workbook = xlsApp.Workbooks.Open(ExcelFilePath)
            xlsApp.Visible = False
            Dim xlsSheet As Excel.Worksheet = xlsBook.Worksheets.Item(1)

            ' UsedRange row count sets the last row read; with a header in row 1 and three
            ' students below, this gives 4 and the loop reads rows 2 to 4.
            Dim sheetRows As Integer = xlsApp.Sheets(1).UsedRange.Rows.Count
            Me.InportProgress.Maximum = sheetRows
            ' Row 1 is treated as a header, so the progress range starts at 2 to match the loop
            ' index.
            Me.InportProgress.Minimum = 2

            For i As Integer = 2 To sheetRows
                ' An empty column A cell has no value, so ToString throws here, which is caught by
                ' the outer handler and ends the whole import.
                If CheckDataExist(Replace((xlsSheet.Range("A" & i).Value).ToString, " ", "")) = 0 Then
                    Dim a1 As String = Nothing, a2 As String = Nothing, a3 As String = Nothing, a4 As String = Nothing, a5 As String = Nothing, a6 As String = Nothing, a7 As String = Nothing, a8 As String = Nothing
                    Dim a9 As String = Nothing, a10 As String = Nothing, a11 As String = Nothing, a12 As String = Nothing, a13 As String = Nothing, a14 As String = Nothing, a15 As String = Nothing, a16 As String = Nothing
                    ' Each cell is read in its own Try so an empty cell leaves only that field as
                    ' Nothing and the row still gets inserted.
                    Try
                        a1 = Replace((xlsSheet.Range("A" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a2 = Replace((xlsSheet.Range("B" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a3 = Replace((xlsSheet.Range("C" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a4 = Replace((xlsSheet.Range("D" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a5 = Replace((xlsSheet.Range("E" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a6 = Replace((xlsSheet.Range("F" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a7 = Replace((xlsSheet.Range("G" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a8 = Replace((xlsSheet.Range("H" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a9 = Replace((xlsSheet.Range("I" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a10 = Replace((xlsSheet.Range("J" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a11 = Replace((xlsSheet.Range("K" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a12 = Replace((xlsSheet.Range("L" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a13 = Replace((xlsSheet.Range("M" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a14 = Replace((xlsSheet.Range("N" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a15 = Replace((xlsSheet.Range("O" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try
                    Try
                        a16 = Replace((xlsSheet.Range("P" & i).Value).ToString, " ", "")
                    Catch ex As Exception

                    End Try


                    ' The insert lists no column names, so the sixteen values map to the Student
                    ' table's columns in column order, A to P.
                    da.CommandText = "insert into Student values(@V1,@V2,@V3,@V4,@V5,@V6,@V7,@V8,@V9,@V10,@V11,@V12,@V13,@V14,@V15,@V16)"
                    da.Parameters.Clear()
                    For Each v As String In New String() {a1, a2, a3, a4, a5, a6, a7, a8, a9, a10, a11, a12, a13, a14, a15, a16}
                        ' Parameter names are numbered from the growing Count, giving @V1 to @V16
                        ' in order; each value gets a trailing space appended, so an empty cell is
                        ' stored as a single space.
                        da.Parameters.AddWithValue("@V" & (da.Parameters.Count + 1), v & " ")
                    Next

                    da.Connection = cn
                    da.ExecuteNonQuery()

                    AR.SetPath(APath)
                    ' Called with the same cleaned column A value used for the duplicate check and
                    ' for a1.
                    AR.CreatTable(Replace((xlsSheet.Range("A" & i).Value).ToString, " ", ""))


                    Me.InportExcelList.Items.Add("导入学生信息-" & a2 & "(" & a1 & ")")
                    Me.InportExcelList.SelectedItem = "导入学生信息-" & a2 & "(" & a1 & ")"

                    Me.OperationRecord.SetPath(OPath)
                    ' The log entry is written only when StartForm.ReturnCheckAddMany returns 1;
                    ' the student is inserted either way.
                    If StartForm.ReturnCheckAddMany = 1 Then
                        Me.OperationRecord.AddRecord(DateTime.Now, "从Excel导入学生信息-" & a2 & "(" & a1 & ")", MainForm.User.Text)
                    End If

                    ' The bar advances only for inserted rows, so skipped duplicates leave it at
                    ' the last imported row.
                    Me.InportProgress.Value = i
                    INDEX += 1
                End If
            Next

            '关闭数据库连接、excel进程
            cn.Close()
            ' Quit runs on both the success and failure paths; Inport_Click may then kill Excel
            ' processes as well.
            xlsApp.Quit()
            Me.Inport.Enabled = False
            ' Clearing the path on success is what makes Inport_Click leave the import button
            ' disabled afterwards.
            ExcelFilePath = Nothing
            MsgBox("从Excel导入学生信息成功！共添加学生" & INDEX & "人")
            Me.InportExcelList.Items.Add("从Excel导入学生信息成功！共添加学生" & INDEX & "人")
            Me.InportExcelList.SelectedItem = "从Excel导入学生信息成功！共添加学生" & INDEX & "人"
            Me.IsFileSelected.Text = "文件导入成功"

        Catch ex As Exception
            ' Rows inserted before the error stay in the database; the import stops at the failing
            ' row.
            cn.Close()
            xlsApp.Quit()
            Me.IsFileSelected.Text = "文件导入失败！"
            Me.IsFileSelected.ForeColor = Color.Red

            Me.InportExcelList.Items.Add("从Excel导入学生信息出错，导入终止！")
            Me.InportExcelList.SelectedItem = "从Excel导入学生信息出错，导入终止！"

            MsgBox(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Disables both buttons while the import runs on the UI thread, then restores them once
    ''' InportExcel returns.
    ''' </summary>
    Private Sub Inport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inport.Click


        Me.SelectExcelFile.Enabled = False
        Me.Inport.Enabled = False
        Me.Inport.Text = "正在导入"

        InportExcel()

        ' Runs after InportExcel has already called Quit, as a further step the user opts into.
        If IsKillExcellProcess = 1 Then
            KillExcel()
        End If

        Me.SelectExcelFile.Enabled = True
        ' A finished import has cleared the file, so only a failed one can be started again.
        Me.Inport.Enabled = ExcelFilePath IsNot Nothing
        Me.Inport.Text = "开始导入"

    End Sub

    ''' <summary>
    ''' Kills every running process named EXCEL, including instances not started by this form.
    ''' </summary>
    Private Sub KillExcel()
        Dim Allp As Process() = Process.GetProcesses
        For Each p As Process In Allp
            If p.ProcessName = "EXCEL" Then
                p.Kill()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Mirrors the check box into IsKillExcellProcess so Inport_Click can read it after the import.
    ''' </summary>
    Private Sub KillAllExcelProcess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KillAllExcelProcess.CheckedChanged
        If Me.KillAllExcelProcess.Checked = True Then
            IsKillExcellProcess = 1
        Else
            IsKillExcellProcess = 0
        End If
    End Sub
End Class
