''' <summary>
''' Replaces the price shown on one line of the newinvoice form. OK checks that the typed price is
''' numeric, copies that row's taxed flag into the shared taxable value, writes the price into the
''' matching label as currency, then closes. Cancel closes with no change. The shared temp value
''' must be set before OK is clicked.
''' </summary>
Public Class newprice

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click

        ' IsNumeric rejects empty text and letters, so FormatCurrency never gets unparsable text.
        ' On failure the box is cleared and refocused, and the dialog stays open.
        If Not (IsNumeric(t_newprice.Text)) Then
            MsgBox("You must enter a numeric value in this field.")
            t_newprice.Text = ""
            t_newprice.Focus()
            Exit Sub
        End If

        ' temp picks the invoice line from 1 to 9; any other value changes nothing, yet the dialog
        ' still closes. The row is taxed again only if it carried tax.
        taxable = newinvoice.row_taxed(temp)
        If (temp = 1) Then
            ' Raw text is written first, then read back and formatted. Under a US culture, 12.5
            ' becomes $12.50.
            newinvoice.l_p1.Text = t_newprice.Text
            newinvoice.l_p1.Text = FormatCurrency(newinvoice.l_p1.Text)
        End If

        If (temp = 2) Then
            newinvoice.l_p2.Text = t_newprice.Text
            newinvoice.l_p2.Text = FormatCurrency(newinvoice.l_p2.Text)
        End If

        If (temp = 3) Then
            newinvoice.l_p3.Text = t_newprice.Text
            newinvoice.l_p3.Text = FormatCurrency(newinvoice.l_p3.Text)
        End If

        If (temp = 4) Then
            newinvoice.l_p4.Text = t_newprice.Text
            newinvoice.l_p4.Text = FormatCurrency(newinvoice.l_p4.Text)
        End If

        If (temp = 5) Then
            newinvoice.l_p5.Text = t_newprice.Text
            newinvoice.l_p5.Text = FormatCurrency(newinvoice.l_p5.Text)
        End If

        If (temp = 6) Then
            newinvoice.l_p6.Text = t_newprice.Text
            newinvoice.l_p6.Text = FormatCurrency(newinvoice.l_p6.Text)
        End If

        If (temp = 7) Then
            newinvoice.l_p7.Text = t_newprice.Text
            newinvoice.l_p7.Text = FormatCurrency(newinvoice.l_p7.Text)
        End If

        If (temp = 8) Then
            newinvoice.l_p8.Text = t_newprice.Text
            newinvoice.l_p8.Text = FormatCurrency(newinvoice.l_p8.Text)
        End If

        If (temp = 9) Then
            newinvoice.l_p9.Text = t_newprice.Text
            newinvoice.l_p9.Text = FormatCurrency(newinvoice.l_p9.Text)
        End If

        Me.Close()

    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        ' Leaves taxable and every price label untouched.
        Me.Close()
    End Sub
End Class
