Imports System.Data.OleDb

''' <summary>
''' What the data classes share: the connection string of a database in D_Base under the program's
''' folder, and running one statement on its own connection with its values as @V1, @V2 and on.
''' </summary>
Friend Module Jet

    Friend Function ConStr(ByVal Path As String, ByVal Base As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & "\D_Base\" & Base & ";Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Function

    Private Function Command(ByVal conn As OleDbConnection, ByVal Sql As String, ByVal Values() As Object) As OleDbCommand
        Command = New OleDbCommand(Sql, conn)
        For Each v As Object In Values
            Command.Parameters.AddWithValue("@V" & (Command.Parameters.Count + 1), v)
        Next
    End Function

    ''' <summary>
    ''' Runs the statement and returns the number of rows it changed.
    ''' </summary>
    Friend Function Execute(ByVal ConStr As String, ByVal Sql As String, ByVal ParamArray Values() As Object) As Integer
        Dim conn As New OleDbConnection(ConStr)
        conn.Open()
        Execute = Command(conn, Sql, Values).ExecuteNonQuery()
        conn.Close()
    End Function

    ''' <summary>
    ''' Fills dt with the rows the query returns and returns it.
    ''' </summary>
    Friend Function Fill(ByVal ConStr As String, ByVal Sql As String, ByVal dt As DataTable, ByVal ParamArray Values() As Object) As DataTable
        Dim conn As New OleDbConnection(ConStr)
        conn.Open()
        Dim oda As New OleDbDataAdapter
        oda.SelectCommand = Command(conn, Sql, Values)
        oda.Fill(dt)
        conn.Close()
        Return dt
    End Function
End Module
