''' <summary>
''' Ends every process named EXCEL once the user confirms, as AddInfo_Many_.KillExcel does.
''' </summary>
Public Class KillExcelProcess

    Private Sub OKBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBTN.Click
        Dim Count As Integer = 0
        For Each p As Process In Process.GetProcesses
            If p.ProcessName = "EXCEL" Then
                p.Kill()
                Count += 1
            End If
        Next
        MsgBox("已结束Excel进程" & Count & "个！")
        Me.Close()
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        Me.Close()
    End Sub
End Class
