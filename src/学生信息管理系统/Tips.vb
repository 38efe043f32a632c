''' <summary>
''' The tips MainForm shows at load when the first line of Config\BasicSetting.ini is 1.
''' </summary>
Public Class Tips

    Private Sub OKBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBTN.Click
        Me.Close()
    End Sub
End Class
