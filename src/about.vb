Public Class about

    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registered only when both flags are set, as Main_MouseMove tells it.
        If isreg1 = True And isreg2 = True Then
            l_registered.Text = "Registered"
        Else
            l_registered.Text = "Unregistered"
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.softwarevendor.example/")
    End Sub

    Private Sub b_register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_register.Click
        ' A good key closes this form from registration.
        registration.ShowDialog()
    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        Me.Close()
    End Sub
End Class
