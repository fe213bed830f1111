Public Class Disclaimer

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        ' Main_Load waits on this dialog before it writes data.ccc.
        Me.Close()
    End Sub
End Class
