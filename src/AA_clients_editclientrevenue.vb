''' <summary>
''' Takes a non-negative revenue amount, rounds it through currency formatting, stores it in the
''' shared clrev and writes it to file 2 in the selected client's slot. It then updates the clients
''' form's label. Help opens a web page instead.
''' </summary>
Public Class AA_clients_editclientrevenue

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click

        Dim newrev As Decimal

        If IsNumeric(t_rev.Text) = False Then
            MsgBox("The amount you've entered is not valid, please correct.")
            t_rev.Focus()
            t_rev.SelectAll()
            Exit Sub
        End If

        newrev = CDec(t_rev.Text)

        If newrev < 0 Then
            MsgBox("The new revenue amount can never be negative. Please fix.")
            t_rev.Focus()
            t_rev.SelectAll()
            Exit Sub
        End If

        newrev = CDec(t_rev.Text)
        ' Formatting as currency and parsing back keeps only the culture's currency decimal
        ' places.
        newrev = CDec(FormatCurrency(newrev))

        clrev = newrev

        ' Offset 190 sits 10 past the client date at 180 in the same 1000-unit slot.
        vloc = (clients.ListBox1.SelectedIndex * 1000) + 190
        FilePut(2, clrev, vloc)

        clients.l_total_client_revenue.Text = "Total revenue from this client to date: " & CStr(clrev)

        Me.Close()

    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        Process.Start("http://support-forum.example/index.htm")
    End Sub

    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove

    End Sub
End Class
