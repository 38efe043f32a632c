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

        Public Sub AddRecord(ByVal Time As Date, ByVal Operation As String, ByVal User As String)
            Execute(ConStr(Path, "ActiveData_1.mdb"), "INSERT INTO [OperationRecord] VALUES (@V1, @V2, @V3)", Time, Operation, User)
        End Sub

        ''' <summary>
        ''' Fills dt with every logged operation and returns it.
        ''' </summary>
        Public Function ReturnAll(ByVal dt As DataTable) As DataTable
            Return Fill(ConStr(Path, "ActiveData_1.mdb"), "SELECT * FROM [OperationRecord]", dt)
        End Function
    End Class
End Namespace
