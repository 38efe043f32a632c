Imports System.Data.OleDb
Imports Operation

Public Class OperationRecord

    Dim BeginTime As Long = 0 '开始时间，对比参数
    Dim EndTime As Long = 0  '结束时间，对比参数
    Dim Way As Int32 = 1  '统计方式：1按天 2按月 3按年

    Private Sub OperationRecord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Record As New Operation.OperationRecord
        Dim Path As String = StartForm.ReturnPath
        ' Set the path from the start form before reading any records.
        Record.SetPath(Path)
        Dim Table As New DataTable
        ' The grid is read-only, so this binding only displays the records.
        Me.UsualDataGridView.DataSource = Record.ReturnAll(Table)
        ' Mono sizes AllCells columns only as they are added, before the rows.
        Me.UsualDataGridView.AutoResizeColumns()
    End Sub
End Class
