' Keeps the tax and total labels of a nine-row invoice form in step with each row's price, lets an
' administrator open the price editor for rows seven to nine, shows hover hints in Info, and
' handles cancelling the invoice. Each price label's TextChanged handler reads its row's quantity,
' applies the shared taxes percentage when taxable is set, and writes the row tax and total. The
' row-nine handler also adds rows one to eight into the grand total in l_total9. The flags admin
' and oldinvoice gate editing and hints, and temp is shared: it holds a row number after a price
' click and a message-box answer during cancel.
Partial Public Class newinvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Price click for row seven: only an administrator working on a new invoice gets past the
    ''' first check, and temp is left at 7 whether newprice, search_inv or only a message follows.
    ''' </summary>
    Private Sub l_p7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p7.Click
        If admin = False Or oldinvoice = True Then Exit Sub
        temp = 7
        ' An empty description means the row has no item, and the row above decides which message
        ' fits: an empty row six means rows are being skipped, otherwise the user is sent to
        ' search_inv to pick an item.
        If l_d7.Text = "" Then
            If l_d6.Text = "" Then
                MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
            Else
                MsgBox("You must first select an item.")
                search_inv.Show()
            End If
        Else
            ' The row has an item, so the price editor opens with temp already set to this row.
            newprice.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as row seven for row eight. For example, with l_d7 filled and l_d8 empty, the user
    ''' is told to select an item and search_inv opens.
    ''' </summary>
    Private Sub l_p8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p8.Click
        If admin = False Or oldinvoice = True Then Exit Sub
        temp = 8
        If l_d8.Text = "" Then
            If l_d7.Text = "" Then
                MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
            Else
                MsgBox("You must first select an item.")
                search_inv.Show()
            End If
        Else
            newprice.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same flow for row nine, checking l_d8 as the row above.
    ''' </summary>
    Private Sub l_p9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p9.Click
        If admin = False Or oldinvoice = True Then Exit Sub
        temp = 9
        If l_d9.Text = "" Then
            If l_d8.Text = "" Then
                MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
            Else
                MsgBox("You must first select an item.")
                search_inv.Show()
            End If
        Else
            newprice.Show()
        End If
    End Sub

    ''' <summary>
    ''' A stored invoice closes straight back to Main and clears oldinvoice. A new invoice first
    ''' closes the helper forms and then asks for confirmation.
    ''' </summary>
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        If oldinvoice = True Then
            oldinvoice = False
            Me.Close()
            Main.Show()
        Else
            quantity.Close()
            newprice.Close()
            rename_inv_items.Close()
            search_clients.Close()
            tax.Close()
            ' temp is reused here for the MsgBox result, so any row number stored by a price click
            ' is overwritten.
            temp = MsgBox("Are you sure you want to cancel this invoice?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Cancel, are you sure?")
            ' Any answer but Yes leaves the invoice open.
            If temp = vbYes Then
                Me.Close()
                Main.Show()
            End If
        End If
    End Sub

    Private Sub l_total9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_total9.MouseMove
        Info.Text = "This is the grand total for all sales, including tax."
    End Sub

    ''' <summary>
    ''' One handler serves all nine price labels. It leaves Info unchanged for a stored invoice and
    ''' otherwise tells the user whether discounts are allowed.
    ''' </summary>
    Private Sub l_p1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_p1.MouseMove, l_p2.MouseMove, l_p3.MouseMove, l_p4.MouseMove, l_p5.MouseMove, l_p6.MouseMove, l_p7.MouseMove, l_p8.MouseMove, l_p9.MouseMove
        If oldinvoice = True Then Exit Sub
        If admin = True Then
            Info.Text = "If you want to give this client a discount you may do so."
        Else
            Info.Text = "You must be logged in as administrator to give discounts."
        End If
    End Sub

    ''' <summary>
    ''' Recomputes row one when its price changes. Tax is taxes percent of price times quantity. For
    ''' example, taxes 8, price 12.50 and quantity 2 give a tax of 2 and a row total of 27.
    ''' </summary>
    Private Sub l_p1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p1.TextChanged
        Dim price1 As Decimal
        Dim quant1 As Decimal
        Dim tax1 As Decimal

        ' A cleared price leaves the row's tax and total as they were, instead of trying to
        ' convert an empty string.
        If l_p1.Text = "" Then Exit Sub

        ' While search_inv exists, price changes do not recalculate the row.
        If search_inv.Created = True Then Exit Sub
        price1 = CType(l_p1.Text, Decimal)
        quant1 = CType(l_q1.Text, Decimal)

        If taxable = True Then
            tax1 = (taxes * (price1 * quant1)) / 100
        Else
            tax1 = 0
        End If

        ' The tax is written as a number and then reformatted as currency. The row total stays
        ' unformatted, which lets the row-nine handler convert it back to Decimal.
        l_t1.Text = tax1
        l_t1.Text = FormatCurrency(l_t1.Text)
        l_total1.Text = (price1 * quant1) + tax1
    End Sub

    ''' <summary>
    ''' Same calculation as row one, for row two.
    ''' </summary>
    Private Sub l_p2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p2.TextChanged
        Dim price2 As Decimal
        Dim quant2 As Decimal
        Dim tax2 As Decimal

        If l_p2.Text = "" Then Exit Sub

        If search_inv.Created = True Then Exit Sub
        price2 = CType(l_p2.Text, Decimal)
        quant2 = CType(l_q2.Text, Decimal)

        If taxable = True Then
            tax2 = (taxes * (price2 * quant2)) / 100
        Else
            tax2 = 0
        End If

        l_t2.Text = tax2
        l_t2.Text = FormatCurrency(l_t2.Text)
        l_total2.Text = (price2 * quant2) + tax2
    End Sub

    ''' <summary>
    ''' Same calculation for row three.
    ''' </summary>
    Private Sub l_p3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p3.TextChanged
        Dim price3 As Decimal
        Dim quant3 As Decimal
        Dim tax3 As Decimal

        If l_p3.Text = "" Then Exit Sub

        If search_inv.Created = True Then Exit Sub
        price3 = CType(l_p3.Text, Decimal)
        quant3 = CType(l_q3.Text, Decimal)

        If taxable = True Then
            tax3 = (taxes * (price3 * quant3)) / 100
        Else
            tax3 = 0
        End If

        l_t3.Text = tax3
        l_t3.Text = FormatCurrency(l_t3.Text)
        l_total3.Text = (price3 * quant3) + tax3
    End Sub

    ''' <summary>
    ''' Same calculation for row four.
    ''' </summary>
    Private Sub l_p4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p4.TextChanged
        Dim price4 As Decimal
        Dim quant4 As Decimal
        Dim tax4 As Decimal

        If l_p4.Text = "" Then Exit Sub

        If search_inv.Created = True Then Exit Sub
        price4 = CType(l_p4.Text, Decimal)
        quant4 = CType(l_q4.Text, Decimal)

        If taxable = True Then
            tax4 = (taxes * (price4 * quant4)) / 100
        Else
            tax4 = 0
        End If

        l_t4.Text = tax4
        l_t4.Text = FormatCurrency(l_t4.Text)
        l_total4.Text = (price4 * quant4) + tax4
    End Sub

    ''' <summary>
    ''' Same calculation for row five.
    ''' </summary>
    Private Sub l_p5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p5.TextChanged
        Dim price5 As Decimal
        Dim quant5 As Decimal
        Dim tax5 As Decimal

        If l_p5.Text = "" Then Exit Sub

        If search_inv.Created = True Then Exit Sub
        price5 = CType(l_p5.Text, Decimal)
        quant5 = CType(l_q5.Text, Decimal)

        If taxable = True Then
            tax5 = (taxes * (price5 * quant5)) / 100
        Else
            tax5 = 0
        End If

        l_t5.Text = tax5
        l_t5.Text = FormatCurrency(l_t5.Text)
        l_total5.Text = (price5 * quant5) + tax5
    End Sub

    ''' <summary>
    ''' Same calculation for row six.
    ''' </summary>
    Private Sub l_p6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p6.TextChanged
        Dim price6 As Decimal
        Dim quant6 As Decimal
        Dim tax6 As Decimal

        If l_p6.Text = "" Then Exit Sub

        If search_inv.Created = True Then Exit Sub
        price6 = CType(l_p6.Text, Decimal)
        quant6 = CType(l_q6.Text, Decimal)

        If taxable = True Then
            tax6 = (taxes * (price6 * quant6)) / 100
        Else
            tax6 = 0
        End If

        l_t6.Text = tax6
        l_t6.Text = FormatCurrency(l_t6.Text)
        l_total6.Text = (price6 * quant6) + tax6
    End Sub

    ''' <summary>
    ''' Same calculation for row seven.
    ''' </summary>
    Private Sub l_p7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p7.TextChanged
        Dim price7 As Decimal
        Dim quant7 As Decimal
        Dim tax7 As Decimal

        If l_p7.Text = "" Then Exit Sub

        If search_inv.Created = True Then Exit Sub
        price7 = CType(l_p7.Text, Decimal)
        quant7 = CType(l_q7.Text, Decimal)

        If taxable = True Then
            tax7 = (taxes * (price7 * quant7)) / 100
        Else
            tax7 = 0
        End If

        l_t7.Text = tax7
        l_t7.Text = FormatCurrency(l_t7.Text)
        l_total7.Text = (price7 * quant7) + tax7
    End Sub

    ''' <summary>
    ''' Same calculation for row eight.
    ''' </summary>
    Private Sub l_p8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p8.TextChanged
        Dim price8 As Decimal
        Dim quant8 As Decimal
        Dim tax8 As Decimal

        If l_p8.Text = "" Then Exit Sub

        If search_inv.Created = True Then Exit Sub
        price8 = CType(l_p8.Text, Decimal)
        quant8 = CType(l_q8.Text, Decimal)

        If taxable = True Then
            tax8 = (taxes * (price8 * quant8)) / 100
        Else
            tax8 = 0
        End If

        l_t8.Text = tax8
        l_t8.Text = FormatCurrency(l_t8.Text)
        l_total8.Text = (price8 * quant8) + tax8
    End Sub

    ''' <summary>
    ''' Row nine computes its own tax like the other rows, but it has no search_inv check and writes
    ''' no row total. Instead it puts the grand total of every row in l_total9.
    ''' </summary>
    Private Sub l_p9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p9.TextChanged
        Dim price9 As Decimal
        Dim quant9 As Decimal
        Dim tax9 As Decimal

        If l_p9.Text = "" Then Exit Sub

        price9 = CType(l_p9.Text, Decimal)

        ' An empty quantity is treated as one, so a price alone still gives a total.
        If l_q9.Text = "" Then l_q9.Text = "1"
        quant9 = CType(l_q9.Text, Decimal)

        If taxable = True Then
            tax9 = (taxes * (price9 * quant9)) / 100
        Else
            tax9 = 0
        End If

        l_t9.Text = tax9
        l_t9.Text = FormatCurrency(l_t9.Text)

        ' Row one's total is converted without an empty check, unlike rows two to eight.
        Dim total1 As Decimal = CType(l_total1.Text, Decimal)
        Dim total2 As Decimal
        ' Empty totals for rows two to eight skip the conversion, so those Decimals keep their
        ' default of zero.
        If l_total2.Text = "" Then
        Else
            total2 = CType(l_total2.Text, Decimal)
        End If
        Dim total3 As Decimal
        If l_total3.Text = "" Then
        Else
            total3 = CType(l_total3.Text, Decimal)
        End If
        Dim total4 As Decimal
        If l_total4.Text = "" Then
        Else
            total4 = CType(l_total4.Text, Decimal)
        End If
        Dim total5 As Decimal
        If l_total5.Text = "" Then
        Else
            total5 = CType(l_total5.Text, Decimal)
        End If
        Dim total6 As Decimal
        If l_total6.Text = "" Then
        Else
            total6 = CType(l_total6.Text, Decimal)
        End If
        Dim total7 As Decimal
        If l_total7.Text = "" Then
        Else
            total7 = CType(l_total7.Text, Decimal)
        End If
        Dim total8 As Decimal
        If l_total8.Text = "" Then
        Else
            total8 = CType(l_total8.Text, Decimal)
        End If

        ' Row nine's price, quantity and tax are added directly, not read back from a label. For
        ' example, a row-nine line of 10 with no tax plus row totals of 27 and 5 gives 42.
        l_total9.Text = ((price9 * quant9) + tax9) + total1 + total2 + total3 + total4 + total5 + total6 + total7 + total8
        ' Currency formatting happens only here. The grand total is therefore formatted, while
        ' l_total1 to l_total8 hold plain numbers.
        l_total9.Text = FormatCurrency(l_total9.Text)
    End Sub

    ''' <summary>
    ''' One hover hint serves the eight row totals. Like the price hint, it leaves Info unchanged
    ''' for a stored invoice.
    ''' </summary>
    Private Sub l_total1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_total1.MouseMove, l_total2.MouseMove, l_total3.MouseMove, l_total4.MouseMove, l_total5.MouseMove, l_total6.MouseMove, l_total7.MouseMove, l_total8.MouseMove
        If oldinvoice = True Then Exit Sub
        Info.Text = "This is the grand total cost of this item."
    End Sub
End Class
