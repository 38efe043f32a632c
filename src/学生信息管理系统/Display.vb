' Handles the form's own FormClosing event by disposing the form as it closes.
Partial Public Class Display
    Private Sub WithClosing() Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
