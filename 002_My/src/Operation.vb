Imports System.Data.OleDb

Namespace Operation
    ''' <summary>
    ''' The operation record: the [OperationRecord] table of D_Base\ActiveData_1.mdb, one row per
    ''' logged operation with its time and user.
    ''' </summary>
    Public Class OperationRecord
        Private Path As String = Nothing

        Public Sub SetPath(ByVal Str As String)
            Path = Str
        End Sub

        Protected Friend Function DB_ConStr()
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & "\D_Base\ActiveData_1.mdb;Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        End Function

        Public Sub AddRecord(ByVal Time As Date, ByVal Operation As String, ByVal User As String)
            Dim conn As New OleDbConnection(DB_ConStr())
            conn.Open()
            Dim da As New OleDbCommand("INSERT INTO [OperationRecord] VALUES (@V1, @V2, @V3)", conn)
            da.Parameters.AddWithValue("@V1", Time)
            da.Parameters.AddWithValue("@V2", Operation)
            da.Parameters.AddWithValue("@V3", User)
            da.ExecuteNonQuery()
            conn.Close()
        End Sub

        ''' <summary>
        ''' Fills dt with every logged operation and returns it.
        ''' </summary>
        Public Function ReturnAll(ByVal dt As DataTable) As DataTable
            Dim conn As New OleDbConnection(DB_ConStr())
            conn.Open()
            Dim oda As New OleDbDataAdapter
            oda.SelectCommand = New OleDbCommand("SELECT * FROM [OperationRecord]", conn)
            oda.Fill(dt)
            conn.Close()
            Return dt
        End Function
    End Class
End Namespace
