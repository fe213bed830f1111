''' <summary>
''' Lists the invoices saved in file 4 and opens a chosen one in newinvoice as a saved invoice. The
''' form's load reopens file 4, reads the invoice count and calls read_invoice for each record to
''' build one list line per invoice. A view request reads the selected record again into the shared
''' inv_ variables, sets oldinvoice and taxes, and fills newinvoice's controls, with show_row doing
''' the item rows. It then shows newinvoice modally, clears oldinvoice and disposes that form. Both
''' paths rely on list position matching record order.
''' </summary>
Public Class existinginvoice

    ''' <summary>
    ''' Reads invoice n of file 4 into the inv_ variables, from the record that
    ''' save_invoice_file writes at (n - 1) * 860 + 20. Strings are read into blanks of their
    ''' slot width.
    ''' </summary>
    Sub read_invoice(ByVal n As Integer)
        ' For n = 3 the record starts at 2 * 860 + 20 = 1740, and every offset below is relative
        ' to that start.
        vloc = (n - 1) * 860 + 20
        ' Dates, numbers, quantities, prices and tax flags get no padding, because FileGet sizes
        ' them by their type rather than by an existing length.
        FileGet(4, inv_date, vloc)
        FileGet(4, inv_number, vloc + 10)
        ' Ten blanks make exactly ten characters be read, which fills the gap before the terms at
        ' +30.
        inv_po = Space(10)
        FileGet(4, inv_po, vloc + 20)
        inv_terms = Space(10)
        FileGet(4, inv_terms, vloc + 30)
        inv_opt2 = Space(10)
        FileGet(4, inv_opt2, vloc + 50)
        inv_opt3 = Space(10)
        FileGet(4, inv_opt3, vloc + 60)
        inv_opt4 = Space(10)
        FileGet(4, inv_opt4, vloc + 70)
        TheUser = Space(10)
        FileGet(4, TheUser, vloc + 80)
        inv_wopt2 = Space(10)
        FileGet(4, inv_wopt2, vloc + 90)
        inv_wopt3 = Space(10)
        FileGet(4, inv_wopt3, vloc + 100)
        inv_wopt4 = Space(10)
        FileGet(4, inv_wopt4, vloc + 110)
        inv_to = Space(40)
        FileGet(4, inv_to, vloc + 120)
        inv_to1 = Space(30)
        FileGet(4, inv_to1, vloc + 160)
        inv_to2 = Space(30)
        FileGet(4, inv_to2, vloc + 190)
        inv_to3 = Space(30)
        FileGet(4, inv_to3, vloc + 220)
        inv_to_email = Space(40)
        FileGet(4, inv_to_email, vloc + 250)
        ' Quantities follow 5 apart from +290 to +330, then descriptions 40 apart from +335 to
        ' +655.
        FileGet(4, inv_q1, vloc + 290)
        FileGet(4, inv_q2, vloc + 295)
        FileGet(4, inv_q3, vloc + 300)
        FileGet(4, inv_q4, vloc + 305)
        FileGet(4, inv_q5, vloc + 310)
        FileGet(4, inv_q6, vloc + 315)
        FileGet(4, inv_q7, vloc + 320)
        FileGet(4, inv_q8, vloc + 325)
        FileGet(4, inv_q9, vloc + 330)
        inv_d1 = Space(40)
        FileGet(4, inv_d1, vloc + 335)
        inv_d2 = Space(40)
        FileGet(4, inv_d2, vloc + 375)
        inv_d3 = Space(40)
        FileGet(4, inv_d3, vloc + 415)
        inv_d4 = Space(40)
        FileGet(4, inv_d4, vloc + 455)
        inv_d5 = Space(40)
        FileGet(4, inv_d5, vloc + 495)
        inv_d6 = Space(40)
        FileGet(4, inv_d6, vloc + 535)
        inv_d7 = Space(40)
        FileGet(4, inv_d7, vloc + 575)
        inv_d8 = Space(40)
        FileGet(4, inv_d8, vloc + 615)
        inv_d9 = Space(40)
        FileGet(4, inv_d9, vloc + 655)
        ' Prices follow 10 apart from +695 to +775, then the tax percentage at +785 and the row
        ' tax flags 5 apart from +795 to +835.
        FileGet(4, inv_p1, vloc + 695)
        FileGet(4, inv_p2, vloc + 705)
        FileGet(4, inv_p3, vloc + 715)
        FileGet(4, inv_p4, vloc + 725)
        FileGet(4, inv_p5, vloc + 735)
        FileGet(4, inv_p6, vloc + 745)
        FileGet(4, inv_p7, vloc + 755)
        FileGet(4, inv_p8, vloc + 765)
        FileGet(4, inv_p9, vloc + 775)
        FileGet(4, inv_taxp, vloc + 785)
        FileGet(4, inv_tax1, vloc + 795)
        FileGet(4, inv_tax2, vloc + 800)
        FileGet(4, inv_tax3, vloc + 805)
        FileGet(4, inv_tax4, vloc + 810)
        FileGet(4, inv_tax5, vloc + 815)
        FileGet(4, inv_tax6, vloc + 820)
        FileGet(4, inv_tax7, vloc + 825)
        FileGet(4, inv_tax8, vloc + 830)
        FileGet(4, inv_tax9, vloc + 835)
    End Sub

    Private Sub existinginvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' File 4 is opened as newinvoice opens it, since Main opens it only when it existed at
        ' start.
        FileClose(4)
        FileOpen(4, Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AutoInvoice Accountant\invoice.ccc", OpenMode.Binary)
        ' The count is stored at position 10. When it is 0 the loop does not run and the list
        ' stays empty.
        FileGet(4, inv_nums, 10)
        For temp1 = 1 To inv_nums
            read_invoice(temp1)
            ' Records are added in file order, so list position 0 is record 1. The ship-to name
            ' loses its "Ship to: " prefix, and the name and P.O. are trimmed of padding.
            l_invoices.Items.Add(inv_number & "   " & inv_date & "   " & inv_to.Replace("Ship to: ", "").Trim & "   P.O. " & inv_po.Trim)
        Next
    End Sub

    ''' <summary>
    ''' A double-click on the list runs the same path as the button.
    ''' </summary>
    Private Sub b_view_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_view.Click, l_invoices.DoubleClick
        ' SelectedIndex is -1 when nothing is selected.
        If l_invoices.SelectedIndex < 0 Then
            MsgBox("Please pick an invoice from the list.")
            Exit Sub
        End If
        ' The list was filled in record order, so index + 1 is the record number.
        read_invoice(l_invoices.SelectedIndex + 1)
        ' With this set, b_email_Click only re-sends the invoice and skips stock, invoice file and
        ' revenue updates.
        oldinvoice = True
        profile.load_data_dat()
        ' newinvoice_Load fills nothing for an old invoice, so its controls are set here. The
        ' price handlers work out tax and totals from taxes and taxable, so both are set first.
        taxes = inv_taxp
        With newinvoice
            .t_date.Text = inv_date
            .t_invoice.Text = inv_number
            .t_po.Text = inv_po.Trim
            .t_terms.Text = inv_terms.Trim
            .l_option2.Text = inv_opt2.Trim
            .l_option3.Text = inv_opt3.Trim
            .l_option4.Text = inv_opt4.Trim
            .t_user.Text = TheUser.Trim
            .t_option2.Text = inv_wopt2.Trim
            .t_option3.Text = inv_wopt3.Trim
            .t_option4.Text = inv_wopt4.Trim
            .l_to.Text = inv_to.Trim
            .l_to1.Text = inv_to1.Trim
            .l_to2.Text = inv_to2.Trim
            .l_to3.Text = inv_to3.Trim
            ' The invoice goes again to the client it was saved for, as search_clients allows it.
            clemail = inv_to_email
            ' E-mail is offered only when none of the client address, company address, SMTP
            ' server, user name or password is blank.
            .b_email.Visible = clemail.Trim <> "" And cemail.Trim <> "" And EMLsmtp.Trim <> "" And EMLusername.Trim <> "" And EMLpassword.Trim <> ""
            .l_from.Text = "Ship from: " + cname
            .l_from1.Text = caddr1
            .l_from2.Text = caddr2
            .l_from3.Text = cphone
            .Label10.Text = "Tax " & taxes & "%"
            ' Image.FromFile throws if logo.jpg is missing from the program's data folder.
            .p_logo.Image = Image.FromFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AutoInvoice Accountant\logo.jpg")
            show_row(.l_d1, .l_q1, .l_p1, inv_d1, inv_q1, inv_p1, inv_tax1)
            show_row(.l_d2, .l_q2, .l_p2, inv_d2, inv_q2, inv_p2, inv_tax2)
            show_row(.l_d3, .l_q3, .l_p3, inv_d3, inv_q3, inv_p3, inv_tax3)
            show_row(.l_d4, .l_q4, .l_p4, inv_d4, inv_q4, inv_p4, inv_tax4)
            show_row(.l_d5, .l_q5, .l_p5, inv_d5, inv_q5, inv_p5, inv_tax5)
            show_row(.l_d6, .l_q6, .l_p6, inv_d6, inv_q6, inv_p6, inv_tax6)
            show_row(.l_d7, .l_q7, .l_p7, inv_d7, inv_q7, inv_p7, inv_tax7)
            show_row(.l_d8, .l_q8, .l_p8, inv_d8, inv_q8, inv_p8, inv_tax8)
            show_row(.l_d9, .l_q9, .l_p9, inv_d9, inv_q9, inv_p9, inv_tax9)
            ' Focus starts off the P.O. box, whose LostFocus check would find this invoice's own
            ' P.O. once the viewer closes.
            .ActiveControl = .b_cancel
            ' Saving again would book the invoice a second time.
            .b_SaveOnly.Visible = False
        End With
        ' This call is modal, so the lines after it run only once newinvoice has closed.
        newinvoice.ShowDialog()
        ' Printing or e-mailing an old invoice closes the viewer without clearing the flag.
        oldinvoice = False
        ' Disposing means the next use of newinvoice gets a fresh form instead of this one's
        ' filled controls.
        newinvoice.Dispose()
    End Sub

    Private Sub show_row(ByVal d As Label, ByVal q As Label, ByVal p As Label, ByVal description As String, ByVal quant As Integer, ByVal price As Decimal, ByVal taxed As Boolean)
        ' A row with a blank description leaves its labels untouched, so unused rows stay empty.
        If description.Trim = "" Then Exit Sub
        d.Text = description.Trim
        q.Text = quant
        ' taxable is shared, so after all rows are shown it holds the flag of the last row that
        ' had a description.
        taxable = taxed
        ' FormatCurrency uses the current culture; under US settings 12.5 shows as $12.50.
        p.Text = FormatCurrency(price)
    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        ' Only this list closes; file 4 stays open.
        Me.Close()
    End Sub
End Class
