' Handles the events of an invoice form's nine item rows and its header fields: picking an item
' for a row, recomputing a row's tax and total when its quantity changes, formatting row totals,
' checking a typed P.O. against stored ones, and showing hover hints in the Info label. In rows 4
' to 8, a quantity change writes a plain number into the row total, whose TextChanged handler
' turns it into currency and calls calc_new_total. Row 9 instead adds the totals of rows 1 to 8
' into its own total and formats it itself. Rows must be filled from top to bottom, since each
' item picker after row 1 checks the row above. The shared flags oldinvoice, taxable and admin,
' and whether search_inv exists, decide which branches run.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal


Partial Public Class newinvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes row 4 when its quantity changes. Description, tax and quantity must all be
    ''' non-empty, otherwise nothing happens, so the tax box needs some text even for a non-taxable
    ''' sale. Price and quantity are converted implicitly from their text, so non-numeric text in
    ''' either raises a conversion error.
    ''' </summary>
    Private Sub l_q4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q4.TextChanged

        ' search_inv.Created becomes true once an l_num click calls search_inv.Show, so quantity
        ' edits are ignored while that form exists.
        If search_inv.Created = True Then Exit Sub

        If Not l_d4.Text = "" Then

            If Not l_t4.Text = "" Then

                If Not l_q4.Text = "" Then

                    If taxable = True Then
                        ' Tax is taxes percent of price times quantity. For example, taxes 8,
                        ' price 12.50 and quantity 4 give 0.08 * 50 = 4, shown as "$4.00". The
                        ' formatted tax text is then read back by CDbl on the next line, so the
                        ' total uses the tax as displayed.
                        l_t4.Text = taxes / 100 * (l_p4.Text) * (l_q4.Text)
                        l_t4.Text = FormatCurrency(l_t4.Text)

                        temp5 = CDbl(l_q4.Text) * CDbl(l_p4.Text) + CDbl(l_t4.Text)

                    Else

                        ' Without tax the row total is quantity times price only, and the tax box
                        ' keeps whatever text it already held.
                        temp5 = CDbl(l_q4.Text) * CDbl(l_p4.Text)

                    End If
                    ' temp5 is a shared field and is written here as plain text. For example,
                    ' quantity 4, price 12.50 and tax $4.00 give "54", which l_total4_TextChanged
                    ' then shows as "$54.00" before calling calc_new_total.
                    l_total4.Text = CStr(temp5)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as row 4, applied to the row 5 boxes and l_total5.
    ''' </summary>
    Private Sub l_q5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q5.TextChanged

        If search_inv.Created = True Then Exit Sub

        If Not l_d5.Text = "" Then
            If Not l_t5.Text = "" Then
                If Not l_q5.Text = "" Then

                    If taxable = True Then
                        l_t5.Text = taxes / 100 * (l_p5.Text) * (l_q5.Text)
                        l_t5.Text = FormatCurrency(l_t5.Text)
                        temp5 = CDbl(l_q5.Text) * CDbl(l_p5.Text) + CDbl(l_t5.Text)

                    Else
                        temp5 = CDbl(l_q5.Text) * CDbl(l_p5.Text)

                    End If
                    l_total5.Text = CStr(temp5)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as row 4, applied to the row 6 boxes and l_total6.
    ''' </summary>
    Private Sub l_q6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q6.TextChanged

        If search_inv.Created = True Then Exit Sub

        If Not l_d6.Text = "" Then
            If Not l_t6.Text = "" Then
                If Not l_q6.Text = "" Then

                    If taxable = True Then
                        l_t6.Text = taxes / 100 * (l_p6.Text) * (l_q6.Text)
                        l_t6.Text = FormatCurrency(l_t6.Text)
                        temp5 = CDbl(l_q6.Text) * CDbl(l_p6.Text) + CDbl(l_t6.Text)
                    Else
                        temp5 = CDbl(l_q6.Text) * CDbl(l_p6.Text)
                    End If
                    l_total6.Text = CStr(temp5)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as row 4, applied to the row 7 boxes and l_total7.
    ''' </summary>
    Private Sub l_q7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q7.TextChanged

        If search_inv.Created = True Then Exit Sub

        If Not l_d7.Text = "" Then

            If Not l_t7.Text = "" Then

                If Not l_q7.Text = "" Then

                    If taxable = True Then
                        l_t7.Text = taxes / 100 * (l_p7.Text) * (l_q7.Text)
                        l_t7.Text = FormatCurrency(l_t7.Text)
                        temp5 = CDbl(l_q7.Text) * CDbl(l_p7.Text) + CDbl(l_t7.Text)
                    Else
                        temp5 = CDbl(l_q7.Text) * CDbl(l_p7.Text)
                    End If
                    l_total7.Text = CStr(temp5)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as row 4, applied to the row 8 boxes and l_total8.
    ''' </summary>
    Private Sub l_q8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q8.TextChanged

        If search_inv.Created = True Then Exit Sub

        If Not l_d8.Text = "" Then
            If Not l_t8.Text = "" Then
                If Not l_q8.Text = "" Then

                    If taxable = True Then
                        l_t8.Text = taxes / 100 * (l_p8.Text) * (l_q8.Text)
                        l_t8.Text = FormatCurrency(l_t8.Text)
                        temp5 = CDbl(l_q8.Text) * CDbl(l_p8.Text) + CDbl(l_t8.Text)
                    Else
                        temp5 = CDbl(l_q8.Text) * CDbl(l_p8.Text)
                    End If
                    l_total8.Text = CStr(temp5)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Row 9 differs from the others: its total is its own amount plus the totals of rows 1 to 8,
    ''' so l_total9 holds a running sum rather than a single row amount.
    ''' </summary>
    Private Sub l_q9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q9.TextChanged

        If search_inv.Created = True Then Exit Sub

        If Not l_d9.Text = "" Then
            If Not l_t9.Text = "" Then
                If Not l_q9.Text = "" Then


                    ' Each of l_total1 to l_total8 must hold text that CDec can read, such as the
                    ' currency text their handlers write. An empty total raises a conversion
                    ' error, so all eight rows above must be filled first.
                    Dim total1 As Decimal = CDec(l_total1.Text)
                    Dim total2 As Decimal = CDec(l_total2.Text)
                    Dim total3 As Decimal = CDec(l_total3.Text)
                    Dim total4 As Decimal = CDec(l_total4.Text)
                    Dim total5 As Decimal = CDec(l_total5.Text)
                    Dim total6 As Decimal = CDec(l_total6.Text)
                    Dim total7 As Decimal = CDec(l_total7.Text)
                    Dim total8 As Decimal = CDec(l_total8.Text)

                    If taxable = True Then
                        l_t9.Text = taxes / 100 * (l_p9.Text) * (l_q9.Text)
                        l_t9.Text = FormatCurrency(l_t9.Text)


                        temp5 = CDbl(l_q9.Text) * CDbl(l_p9.Text) + CDbl(l_t9.Text) + total1 + total2 + total3 + total4 + total5 + total6 + total7 + total8

                    Else
                        ' Example: quantity 2 at price 10 with rows 1 to 8 summing to 300 gives
                        ' 320.
                        temp5 = CDbl(l_q9.Text) * CDbl(l_p9.Text) + total1 + total2 + total3 + total4 + total5 + total6 + total7 + total8
                    End If

                    l_total9.Text = CStr(temp5)


                    ' Formatted directly in this method, so 320 becomes "$320.00".
                    l_total9.Text = FormatCurrency(l_total9.Text)


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves eight header text boxes, so each of them moves on when Enter is pressed.
    ''' </summary>
    Private Sub t_date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_date.KeyPress, t_invoice.KeyPress, t_po.KeyPress, t_terms.KeyPress, t_user.KeyPress, t_option2.KeyPress, t_option3.KeyPress, t_option4.KeyPress
        ' Enter moves focus to the next control as Tab would. Marking it handled
        ' keeps the key from reaching the text box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{tab}")
            e.Handled = True
        End If
    End Sub

    Private Sub t_date_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove, t_date.MouseMove

        ' Hints are shown only while a new invoice is being made; when a saved one is viewed, Info
        ' keeps its current text.
        If oldinvoice = True Then Exit Sub

        Info.Text = "You can not change the date of an invoice. This date is based on your computer's time and date."
    End Sub

    Private Sub t_invoice_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove, t_invoice.MouseMove

        If oldinvoice = True Then Exit Sub

        Info.Text = "You may not change an invoice number. Visit our site to see how to reset invoice numbers."
    End Sub

    Private Sub t_po_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_po.LostFocus

        ' An empty P.O. is not checked against the file, nor that of a saved invoice being viewed.
        If Not t_po.Text = "" And Not oldinvoice Then

            ' Scans inv_nums stored entries in file number 4, which must already be open. vloc
            ' starts at 40 and steps by 860 per entry, so with inv_nums 3 the reads come from
            ' positions 40, 900 and 1760.
            temp1 = 0
            vloc = 40

            ' With inv_nums 0 the loop body never runs, and any P.O. is accepted.
            Do Until temp1 = inv_nums
                ' The string is refilled with ten spaces before each FileGet, so every read starts
                ' from the same ten-character value.
                inv_po = "          "
                FileGet(4, inv_po, vloc, False)
                vloc = vloc + 860
                temp1 = temp1 + 1

                ' Only the stored value is trimmed before this exact, case-sensitive comparison.
                If inv_po.Trim = t_po.Text Then
                    MsgBox("The P.O. you've entered has already been stored. Please enter a different P.O.")
                    ' On a match, focus returns to the box with its text selected, and the
                    ' remaining entries are not read.
                    t_po.Focus()
                    t_po.SelectAll()
                    Exit Sub
                End If
            Loop

        End If
    End Sub

    Private Sub t_po_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseMove, t_po.MouseMove

        If oldinvoice = True Then Exit Sub

        Info.Text = "P.O. (Purchase Order) is client defined and is used for their own purposes."
    End Sub

    Private Sub t_terms_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseMove, t_terms.MouseMove

        If oldinvoice = True Then Exit Sub

        Info.Text = "Indicate the arranged terms of this order, C.O.D., overnight, UPS, etc."
    End Sub

    Private Sub l_d1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_d1.MouseMove, l_d8.MouseMove, l_d7.MouseMove, l_d6.MouseMove, l_d5.MouseMove, l_d2.MouseMove, l_d3.MouseMove, l_d4.MouseMove, l_d9.MouseMove

        If oldinvoice = True Then Exit Sub

        Info.Text = "Click to choose an item from inventory."
    End Sub

    Private Sub l_t1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_t9.MouseMove, l_t8.MouseMove, l_t7.MouseMove, l_t6.MouseMove, l_t5.MouseMove, l_t4.MouseMove, l_t3.MouseMove, l_t2.MouseMove, l_t1.MouseMove

        If oldinvoice = True Then Exit Sub

        ' The hint wording depends on the shared admin flag.
        If admin = True Then
            Info.Text = "You may override taxes on any item that is taxable."
        Else
            Info.Text = "You must be logged in as administrator to override taxes."
        End If
    End Sub

    ''' <summary>
    ''' Formats the value written by a quantity handler, for example "54" to "$54.00", and then
    ''' calls calc_new_total. If the total is emptied, both steps are skipped.
    ''' </summary>
    Private Sub l_total1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total1.TextChanged
        If l_total1.Text = "" Then Exit Sub

        ' If this assignment raises the event again, FormatCurrency of "$54.00" gives the same
        ' text, so the repeat changes no text, though calc_new_total may run twice.
        l_total1.Text = FormatCurrency(l_total1.Text)

        calc_new_total()
    End Sub

    Private Sub l_total2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total2.TextChanged
        If l_total2.Text = "" Then Exit Sub

        l_total2.Text = FormatCurrency(l_total2.Text)

        calc_new_total()
    End Sub

    Private Sub l_total3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total3.TextChanged
        If l_total3.Text = "" Then Exit Sub

        l_total3.Text = FormatCurrency(l_total3.Text)

        calc_new_total()
    End Sub

    Private Sub l_total4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total4.TextChanged
        If l_total4.Text = "" Then Exit Sub

        l_total4.Text = FormatCurrency(l_total4.Text)

        calc_new_total()
    End Sub

    Private Sub l_total5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total5.TextChanged
        If l_total5.Text = "" Then Exit Sub

        l_total5.Text = FormatCurrency(l_total5.Text)

        calc_new_total()
    End Sub

    Private Sub l_total6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total6.TextChanged
        If l_total6.Text = "" Then Exit Sub

        l_total6.Text = FormatCurrency(l_total6.Text)

        calc_new_total()
    End Sub

    Private Sub l_total7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total7.TextChanged
        If l_total7.Text = "" Then Exit Sub

        l_total7.Text = FormatCurrency(l_total7.Text)

        calc_new_total()
    End Sub

    ''' <summary>
    ''' Rows 2 to 8 repeat the l_total1 steps for their own total box.
    ''' </summary>
    Private Sub l_total8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total8.TextChanged
        If l_total8.Text = "" Then Exit Sub

        l_total8.Text = FormatCurrency(l_total8.Text)

        calc_new_total()
    End Sub

    Private Sub b_print_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_print.MouseMove
        ' The wording follows oldinvoice: a saved invoice is only printed, while a new one is also
        ' saved.
        If oldinvoice = True Then
            Info.Text = "Click to print this saved invoice."
        Else
            Info.Text = "Click to save and print this invoice."
        End If
    End Sub

    Private Sub b_cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_cancel.MouseMove
        If oldinvoice = True Then
            Info.Text = "Click to exit from this saved invoice."
        Else
            Info.Text = "Click to cancel this invoice. No data will be saved."
        End If
    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        ' Opens the new-invoice tutorial page with the system's default handler for web addresses.
        Process.Start("http://www.vendor-support.example/AIA%20Pages/AA_NewInvoice.aspx")
    End Sub

    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove
        Info.Text = "Click the [?] question mark to go to the quick tutorial for managing invoices."
    End Sub

    ''' <summary>
    ''' Row 1's picker has no precondition. temp is set to the row number before search_inv is
    ''' shown, and from then on search_inv.Created makes the quantity handlers return early.
    ''' </summary>
    Private Sub l_num1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num1.Click

        If oldinvoice = True Then Exit Sub

        temp = 1
        search_inv.Show()
    End Sub

    ''' <summary>
    ''' From row 2 on, a row can be picked only when the row above has a description. This enforces
    ''' the top-to-bottom filling that the row 9 sum relies on.
    ''' </summary>
    Private Sub l_num2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num2.Click

        If oldinvoice = True Then Exit Sub
        If l_d1.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 2
        search_inv.Show()
    End Sub

    Private Sub l_num3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num3.Click

        If oldinvoice = True Then Exit Sub
        If l_d2.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 3
        search_inv.Show()
    End Sub

    Private Sub l_num4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num4.Click

        If oldinvoice = True Then Exit Sub

        If l_d3.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 4
        search_inv.Show()
    End Sub

    Private Sub l_num5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num5.Click

        If oldinvoice = True Then Exit Sub

        If l_d4.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 5
        search_inv.Show()
    End Sub

    Private Sub l_num6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num6.Click

        If oldinvoice = True Then Exit Sub

        If l_d5.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 6
        search_inv.Show()
    End Sub

    Private Sub l_num7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num7.Click

        If oldinvoice = True Then Exit Sub

        If l_d6.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 7
        search_inv.Show()
    End Sub

    Private Sub l_num8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num8.Click

        If oldinvoice = True Then Exit Sub

        If l_d7.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 8
        search_inv.Show()
    End Sub

    ''' <summary>
    ''' Row 9 is the last picker and requires a description in row 8.
    ''' </summary>
    Private Sub l_num9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_num9.Click

        If oldinvoice = True Then Exit Sub

        If l_d8.Text = "" Then
            MsgBox("You must complete this form in order from top to bottom.")
            Exit Sub
        End If

        temp = 9
        search_inv.Show()
    End Sub

    ''' <summary>
    ''' One hint serves all nine number cells and is withheld while a saved invoice is viewed.
    ''' </summary>
    Private Sub l_num1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_num1.MouseMove, l_num9.MouseMove, l_num8.MouseMove, l_num7.MouseMove, l_num6.MouseMove, l_num5.MouseMove, l_num4.MouseMove, l_num3.MouseMove, l_num2.MouseMove

        If oldinvoice = True Then Exit Sub

        Info.Text = "Click to choose an item from inventory by scanning an item number."
    End Sub

End Class
