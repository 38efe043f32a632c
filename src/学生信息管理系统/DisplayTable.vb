''' <summary>
''' Shows the filter's result inside StudentInfoFilter, with the query as its title.
''' </summary>
Public Class DisplayTable

    ''' <summary>
    ''' Shows how many students the result holds.
    ''' </summary>
    Friend Sub ShowCount(ByVal dt As DataTable)
        CountLabel.Text = "共有" & dt.Rows.Count & "名学生符合条件"
    End Sub
End Class
