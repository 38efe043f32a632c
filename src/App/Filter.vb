Namespace Filter
    ''' <summary>
    ''' Runs the student filter's query on D_Base\ActiveData_1.mdb.
    ''' </summary>
    Public Class Filter
        Private Path As String = Nothing

        Public Sub SetPath(ByVal Str As String)
            Path = Str
        End Sub

        ''' <summary>
        ''' Fills dt with the rows that the SELECT statement returns and returns it.
        ''' </summary>
        Public Function ReturnResult(ByVal Sql As String, ByVal dt As DataTable) As DataTable
            Return Fill(ConStr(Path, "ActiveData_1.mdb"), Sql, dt)
        End Function
    End Class
End Namespace
