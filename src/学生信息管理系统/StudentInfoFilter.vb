''' <summary>
''' A search form that narrows the Student table by six criteria. Search_Click copies the sex,
''' nation, dormitory, grade, class and political-status control texts into the shared All array.
''' ReturnString turns that array into a SELECT statement. The Filter object runs the statement
''' against the path from StartForm, and any rows appear in a DisplayTable child window. The
''' LostFocus handlers put "不限" back into emptied boxes so that those boxes count as unrestricted
''' rather than matching an empty value.
''' </summary>
Public Class StudentInfoFilter
    ''' <summary>
    ''' Search_Click fills slots 0 to 5 before each search; ReturnString reads its own parameter of
    ''' the same name, not this field.
    ''' </summary>
    Dim All(6) As String
    Public Function StringAsUtf8Bytes(ByVal strData As String) As Byte()                     '将字符串转换为UTF8的字节数组
        Return System.Text.Encoding.UTF8.GetBytes(strData)
    End Function
    ''' <summary>
    ''' Returns the StringBuilder itself, so the caller must call ToString. Any slot equal to "不限"
    ''' adds no condition, and single quotes are doubled. For example,
    ''' {"男","不限","101","不限","不限","不限"} gives SELECT * FROM [Student] WHERE [性别]='男' AND
    ''' [宿舍号]='101'.
    ''' </summary>
    Public Function ReturnString(ByVal All() As String)
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT * FROM [Student] ")
        If String.Compare(All(0), "不限") = 0 Then
        Else
            sql.Append("WHERE [性别]='").Append(All(0).Replace("'", "''") + "'")
        End If
        If String.Compare(All(1), "不限") = 0 Then
        Else
            ' The text still equals the bare prefix only when no condition has been added yet,
            ' which decides between WHERE and AND.
            If String.Compare(sql.ToString, "SELECT * FROM [Student] ") = 0 Then
                sql.Append(" WHERE [民族]='").Append(All(1).Replace("'", "''") + "'")
            Else
                sql.Append(" AND [民族]='").Append(All(1).Replace("'", "''") + "'")
            End If
        End If
        If String.Compare(All(2), "不限") <> 0 Then
            If String.Compare(sql.ToString, "SELECT * FROM [Student] ") = 0 Then
                sql.Append(" WHERE [宿舍号]='").Append(All(2).Replace("'", "''") + "'")
            Else
                sql.Append(" AND [宿舍号]='").Append(All(2).Replace("'", "''") + "'")
            End If
        End If
        If String.Compare(All(3), "不限") <> 0 Then
            If String.Compare(sql.ToString, "SELECT * FROM [Student] ") = 0 Then
                sql.Append(" WHERE [年级]='").Append(All(3).Replace("'", "''") + "'")
            Else
                sql.Append(" AND [年级]='").Append(All(3).Replace("'", "''") + "'")
            End If
        End If
        If String.Compare(All(4), "不限") <> 0 Then
            If String.Compare(sql.ToString, "SELECT * FROM [Student] ") = 0 Then
                sql.Append(" WHERE [班级]='").Append(All(4).Replace("'", "''") + "'")
            Else
                sql.Append(" AND [班级]='").Append(All(4).Replace("'", "''") + "'")
            End If
        End If
        If String.Compare(All(5), "不限") = 0 Then
        Else
            If String.Compare(sql.ToString, "SELECT * FROM [Student] ") = 0 Then
                sql.Append(" WHERE [政治面貌]='").Append(All(5).Replace("'", "''") + "'")
            Else
                sql.Append(" AND [政治面貌]='").Append(All(5).Replace("'", "''") + "'")
            End If
        End If
        Return sql
    End Function
    Private Sub StudentInfoFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Dormitory_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dormitory.LostFocus
        ' In VB, comparing a string to Nothing with = also matches an empty string, so a cleared
        ' box is reset.
        If Dormitory.Text = Nothing Then
            Dormitory.Text = "不限"
        End If
    End Sub
    Private Sub Grade_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grade.LostFocus
        If Grade.Text = Nothing Then
            Grade.Text = "不限"
        End If
    End Sub
    Private Sub InClass_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InClass.LostFocus
        If InClass.Text = Nothing Then
            InClass.Text = "不限"
        End If
    End Sub

    Private Sub Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search.Click
        Dim M As Filter.Filter = New Filter.Filter()
        Dim path As String = StartForm.ReturnPath()
        M.SetPath(path)
        Dim sql As String = Nothing
        All(0) = Me.Sex.Text
        All(1) = Me.Nation.Text
        All(2) = Me.Dormitory.Text
        All(3) = Me.Grade.Text
        All(4) = Me.InClass.Text
        All(5) = Me.Party.Text
        sql = ReturnString(All).ToString
        Dim T As DisplayTable = New DisplayTable()
        Dim DT As DataTable = New DataTable
        ' The window title shows the generated SQL.
        T.Text = sql
        DT = M.ReturnResult(sql, DT)
        ' With no matches, only a message appears and the result window is never shown.
        If DT.Rows.Count = 0 Then
            MsgBox("没有符合条件的条目！")
        Else
            T.ResultDataGridView.DataSource = DT
            T.MdiParent = Me
            T.ShowCount(DT)
            T.Show()
        End If

    End Sub
End Class
