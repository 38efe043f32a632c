Imports System.Data.OleDb

Namespace Filter
    ''' <summary>
    ''' Runs the student filter's query on D_Base\ActiveData_1.mdb.
    ''' </summary>
    Public Class Filter
        Private Path As String = Nothing

        Public Sub SetPath(ByVal Str As String)
            Path = Str
        End Sub

        Protected Friend Function DB_ConStr()
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & "\D_Base\ActiveData_1.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        End Function

        ''' <summary>
        ''' Fills dt with the rows that the SELECT statement returns and returns it.
        ''' </summary>
        Public Function ReturnResult(ByVal Sql As String, ByVal dt As DataTable) As DataTable
            Dim conn As New OleDbConnection(DB_ConStr())
            conn.Open()
            Dim oda As New OleDbDataAdapter
            oda.SelectCommand = New OleDbCommand(Sql, conn)
            oda.Fill(dt)
            conn.Close()
            Return dt
        End Function
    End Class
End Namespace
