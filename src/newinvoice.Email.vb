Imports System.Drawing.Printing
Imports System.Drawing.Graphics
Imports System.Net.Mail
Imports System.Net
Partial Public Class newinvoice
    Inherits System.Windows.Forms.Form

    Private Sub b_email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_email.Click

        If l_from1.Text.Trim = "" Then 'Check to see if enough data exists on the invoice that should exist before emailing.

            MsgBox("An administrator must enter your company name before you can proceed. To do so, click inside the 'ship from' box.", MsgBoxStyle.Information, "Missing from data")
            Exit Sub

        End If

        If l_d1.Text = "" Or l_total1.Text = "" Then

            MsgBox("There are no items listed on this invoice.", MsgBoxStyle.Exclamation, "Something is missing in first item.")
            Exit Sub

        End If

        If t_po.Text = "" Then

            MsgBox("Please give this order a P.O. number before proceeding.")
            t_po.Focus()
            Exit Sub

        End If

        Dim ccg As Graphics
        Dim qrev, qtax, temptax1, temptax2, temptax3, temptax4, temptax5, temptax6, temptax7, temptax8, temptax9 As Decimal


        'set all buttons, labels, and stuff invisible
        If printlogo = False Then 'if there is no logo, make it invisible!
            p_logo.Visible = False
        End If
        ' These controls are hidden only so they stay out of the emailed picture.
        l_change_them.Visible = False
        b_help.Visible = False
        b_email.Visible = False
        b_print.Visible = False
        b_SaveOnly.Visible = False
        b_cancel.Visible = False
        Info.Visible = False

        ' The form is centred and repainted before the capture so the whole invoice is on screen
        ' and the hidden buttons are already gone from the pixels.
        Me.CenterToScreen() 'center the form
        Me.Refresh()

        Dim mybmp As New Bitmap(Me.Width, Me.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)

        ccg = Graphics.FromImage(mybmp)
        ' CopyFromScreen copies whatever pixels are on screen at the form's outer corner, title
        ' bar and border included, so any window over the form lands in the picture too.
        ccg.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, Me.Size, CopyPixelOperation.SourceCopy)
        mybmp.Save(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "AutoInvoice Accountant\AIA_Invoice.jpg"), Imaging.ImageFormat.Jpeg)
        ccg.Dispose()
        mybmp.Dispose()


        'email------------------ Email Invoice-----------------------------

        'This email does not require a link or attachment because we can actually take a screen shot of this invoice form, resize the focus
        'on the form so that it includes everything, and save it as a .jpeg file.  The .jpeg file is then loaded up into the mail
        'as a attachment and sent out instead of worrying about injectable outlook objects, which have a TON of problems sending with 
        'popups especially if the companies do not save your email address and only you have the info.

        Dim mail As New MailMessage
        Dim mailcheck As New MailMessage(New MailAddress(cemail.Trim), New MailAddress(clemail.Trim))
        With mail
            .To.Add(clemail) 'new address required for the "to", the client
            .From = New MailAddress(cemail.Trim) 'new address required for the "from", This is how the invoice will show you who sent it.
            .Attachments.Add(New Net.Mail.Attachment(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "AutoInvoice Accountant\AIA_Invoice.jpg")))
            .Subject = "Invoice from " & cname.Trim
            .Body = "This invoice was sent from " & cemail.Trim & " Please print or save it for your records."
            .Body.Insert(0, "AAInvoice.jpg")
        End With


        'Now, we send the mail through HOTMAIL or whatnot!

        Dim SmtpServer As New SmtpClient(EMLsmtp.Trim) 'server is required, an example: smtp.us.gov
        SmtpServer.EnableSsl = True
        SmtpServer.Port = EMLport
        SmtpServer.Credentials = New System.Net.NetworkCredential(EMLusername.Trim(), EMLpassword.Trim())
        ' Send blocks this thread, so the sending notice is painted now; it is closed on both the
        ' success and the error path.
        SendingMail.Show()
        SendingMail.Refresh()

        Try

            SmtpServer.Send(mail)
            SendingMail.Close()
            MsgBox("The invoice was emailed successfully.")


        Catch ex As Exception

            SendingMail.Close()
            ' Yes carries on and records the invoice even though no email went out; No leaves
            ' stock and books untouched.
            response = MsgBox("There was an error attempting to send the email. Please be sure the company email address and client email address are correct. If they are correct, please contact tech support for assistance. Would you like to save this invoice without e-mailing or cancel?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Error emailing. Save and continue anyhow?")
            If response = MsgBoxResult.No Then
                ' The invoice comes back as it was, to be e-mailed again, printed or cancelled.
                l_change_them.Visible = True
                b_help.Visible = True
                b_email.Visible = True
                b_print.Visible = True
                b_SaveOnly.Visible = Not oldinvoice
                b_cancel.Visible = True
                Info.Visible = True
                Exit Sub
            End If

        Finally
            ' The message lets go of the attached picture, so the next invoice can be saved there.
            mail.Dispose()
        End Try

        'only do the rest of this if its a NEW invoice, not a saved one

        If oldinvoice Then

            ' A saved invoice is only re-emailed, so stock, invoice file and revenue are not
            ' counted a second time.
            Me.Close() 'close this form
            Exit Sub

        End If

        'now we go, record and save data
        'remove inventory!

        Dim quarter, q1, q2, q3, q4, q5, q6, q7, q8, q9 As Short

        ' Row 1 is read without an empty check; the earlier check on l_d1 and l_total1 is what
        ' stands in for it.
        q1 = CShort(l_q1.Text) 'get the quantity of items

        tempitem1quantity -= q1 'subtract what was bought from this form from the quantity on files
        ' Writes the new count to record tempitem1location of file 3. There is no floor at zero,
        ' so selling more than is on file stores a negative count.
        FilePut(3, tempitem1quantity, tempitem1location)

        If l_q2.Text <> "" Then

            q2 = CShort(l_q2.Text)
            tempitem2quantity -= q2
            FilePut(3, tempitem2quantity, tempitem2location)

        End If
        If l_q3.Text <> "" Then

            q3 = CShort(l_q3.Text)
            tempitem3quantity -= q3
            FilePut(3, tempitem3quantity, tempitem3location)

        End If
        If l_q4.Text <> "" Then

            q4 = CShort(l_q4.Text)
            tempitem4quantity -= q4
            FilePut(3, tempitem4quantity, tempitem4location)

        End If
        If l_q5.Text <> "" Then

            q5 = CShort(l_q5.Text)
            tempitem5quantity -= q5
            FilePut(3, tempitem5quantity, tempitem5location)

        End If
        If l_q6.Text <> "" Then

            q6 = CShort(l_q6.Text)
            tempitem6quantity -= q6
            FilePut(3, tempitem6quantity, tempitem6location)

        End If
        If l_q7.Text <> "" Then

            q7 = CShort(l_q7.Text)
            tempitem7quantity -= q7
            FilePut(3, tempitem7quantity, tempitem7location)

        End If
        If l_q8.Text <> "" Then

            q8 = CShort(l_q8.Text)
            tempitem8quantity -= q8
            FilePut(3, tempitem8quantity, tempitem8location)

        End If
        If l_q9.Text <> "" Then

            q9 = CShort(l_q9.Text)
            tempitem9quantity -= q9
            FilePut(3, tempitem9quantity, tempitem9location)

        End If

        'Job well done, inventory is saved
        'Now, save the invoice to inv_file

        vloc = (inv_nums * 860) + 40 'sets reord to save
        ' vloc is worked out before the count goes up, so the new invoice takes the slot after the
        ' last one; with 2 stored it goes to 2 * 860 + 40 = 1760.
        inv_nums += 1
        inv_date = CDate(t_date.Text)
        inv_number = CShort(t_invoice.Text)
        inv_po = t_po.Text
        inv_terms = t_terms.Text
        inv_opt2 = l_option2.Text
        inv_opt3 = l_option3.Text
        inv_opt4 = l_option4.Text
        TheUser = t_user.Text
        inv_wopt2 = t_option2.Text
        inv_wopt3 = t_option3.Text
        inv_wopt4 = t_option4.Text
        inv_to = l_to.Text
        inv_to1 = l_to1.Text
        inv_to2 = l_to2.Text
        inv_to3 = l_to3.Text
        inv_to_email = clemail
        If l_q1.Text <> "" Then inv_q1 = CInt(l_q1.Text)
        If l_q2.Text <> "" Then inv_q2 = CInt(l_q2.Text)
        If l_q3.Text <> "" Then inv_q3 = CInt(l_q3.Text)
        If l_q4.Text <> "" Then inv_q4 = CInt(l_q4.Text)
        If l_q5.Text <> "" Then inv_q5 = CInt(l_q5.Text)
        If l_q6.Text <> "" Then inv_q6 = CInt(l_q6.Text)
        If l_q7.Text <> "" Then inv_q7 = CInt(l_q7.Text)
        If l_q8.Text <> "" Then inv_q8 = CInt(l_q8.Text)
        If l_q9.Text <> "" Then inv_q9 = CInt(l_q9.Text)
        inv_d1 = l_d1.Text
        inv_d2 = l_d2.Text
        inv_d3 = l_d3.Text
        inv_d4 = l_d4.Text
        inv_d5 = l_d5.Text
        inv_d6 = l_d6.Text
        inv_d7 = l_d7.Text
        inv_d8 = l_d8.Text
        inv_d9 = l_d9.Text
        If l_p1.Text <> "" Then inv_p1 = CDec(l_p1.Text)
        If l_p2.Text <> "" Then inv_p2 = CDec(l_p2.Text)
        If l_p3.Text <> "" Then inv_p3 = CDec(l_p3.Text)
        If l_p4.Text <> "" Then inv_p4 = CDec(l_p4.Text)
        If l_p5.Text <> "" Then inv_p5 = CDec(l_p5.Text)
        If l_p6.Text <> "" Then inv_p6 = CDec(l_p6.Text)
        If l_p7.Text <> "" Then inv_p7 = CDec(l_p7.Text)
        If l_p8.Text <> "" Then inv_p8 = CDec(l_p8.Text)
        If l_p9.Text <> "" Then inv_p9 = CDec(l_p9.Text)
        inv_taxp = taxes 'this is the percentage of taxes as a decimal datatype, NOT the actual taxes

        'DECIDE IF TAXABLE

        If row_taxed(1) Then

            ' A row counts as taxed when its tax label carries tax. This must be read before the
            ' empty labels are filled with 0 further down.
            inv_tax1 = True

        Else

            inv_tax1 = False

        End If
        If row_taxed(2) Then

            inv_tax2 = True

        Else

            inv_tax2 = False

        End If
        If row_taxed(3) Then

            inv_tax3 = True

        Else

            inv_tax3 = False

        End If
        If row_taxed(4) Then

            inv_tax4 = True

        Else

            inv_tax4 = False

        End If
        If row_taxed(5) Then

            inv_tax5 = True

        Else

            inv_tax5 = False

        End If
        If row_taxed(6) Then

            inv_tax6 = True

        Else

            inv_tax6 = False

        End If
        If row_taxed(7) Then

            inv_tax7 = True

        Else

            inv_tax7 = False

        End If
        If row_taxed(8) Then

            inv_tax8 = True

        Else

            inv_tax8 = False

        End If
        If row_taxed(9) Then

            inv_tax9 = True

        Else

            inv_tax9 = False

        End If

        ' This has to run after every inv_ field is set and before the tax labels are zero-filled
        ' below, or every row would be saved as taxed.
        save_invoice_file() 'save those recorded changes onto the "inv_file" file.


        'adjust monies from this sale

        temp5 = CDec(l_total9.Text) 'this is the amount of money that is gained from this invoice 

        'Add to cmoney in file 2 and 6 to know how much revenue was gained

        cmoney += temp5 'adjusts for currect money gained in file 2 and 6
        ' clrev only ever grows; cmoney is the running balance. Lifetime revenue sits 790 before
        ' the current-money record in file 2 (the record's + 190), and grows from what is stored
        ' there.
        vloc = (cmoney_location - 790) 'set cmoney location to save LIFETIME REVENUE
        FileGet(2, clrev, vloc)
        clrev += temp5 'adjusts for lifetime revenue
        FilePut(2, clrev, vloc)


        vloc = cmoney_location 'set cmoney location to save CURRENT MONEY
        FilePut(2, cmoney, vloc)

        'Also, save the money made to this quarter's allowance


        quarter = (Date.Today.Month - 1) \ 3 + 1 'takes todays month, and figures out what quarter is in (taking away 1 to account for the fact that Janurary is the first month and not 0 but DOES require rounding to cover the "months of rows" easier (which is 3, since there are 3 months in one quarter)

        'get all the data we need

        FileGet(6, GrandCompanyRevenue, 30)
        ' Grand revenue is record 30 and grand taxes record 50 of file 6.
        FileGet(6, GrandCompanyTaxes, 50)

        ' Each quarter holds two records 20 apart, cash advanced then 10 later the tax amount.
        ' Quarter 1 uses 130 and 140, quarter 4 uses 190 and 200.
        vloc = ((((quarter - 1) * 20) + 130)) 'Sets location of LASTEST CASH ADVANCED base on what quarter it is

        ' Read, add, write back: the old values must be read before anything is written for this
        ' quarter.
        FileGet(6, qrev, vloc) 'get this quarters data since that is rowz there

        vloc += 10
        FileGet(6, qtax, vloc)
        ' qrev gets the full invoice total, while qtax gets only the sum of the row taxes (added
        ' below).
        qrev = qrev + temp5

        'figure out taxes
        'take invoice taxes charged at the time of sale

        'make them zero's if they were unused
        If l_t1.Text = "" Then

            ' CDec on an empty string throws, so unused tax labels become 0 before being summed.
            ' This also changes what the labels show.
            l_t1.Text = "0"

        End If
        If l_t2.Text = "" Then

            l_t2.Text = "0"

        End If
        If l_t3.Text = "" Then

            l_t3.Text = "0"

        End If
        If l_t4.Text = "" Then

            l_t4.Text = "0"

        End If
        If l_t5.Text = "" Then

            l_t5.Text = "0"

        End If
        If l_t6.Text = "" Then

            l_t6.Text = "0"

        End If
        If l_t7.Text = "" Then

            l_t7.Text = "0"

        End If
        If l_t8.Text = "" Then

            l_t8.Text = "0"

        End If
        If l_t9.Text = "" Then

            l_t9.Text = "0"

        End If


        'to take away from grand total
        temptax1 = CDec(l_t1.Text)
        temptax2 = CDec(l_t2.Text)
        temptax3 = CDec(l_t3.Text)
        temptax4 = CDec(l_t4.Text)
        temptax5 = CDec(l_t5.Text)
        temptax6 = CDec(l_t6.Text)
        temptax7 = CDec(l_t7.Text)
        temptax8 = CDec(l_t8.Text)
        temptax9 = CDec(l_t9.Text)
        qtax = qtax + (temptax1 + temptax2 + temptax3 + temptax4 + temptax5 + temptax6 + temptax7 + temptax8 + temptax9)


        GrandCompanyRevenue += temp5 'new gross, a gain

        'set(to add it to grand total.. ' we LOSE from grand total. tax = loss
        GrandCompanyTaxes += temptax1 + temptax2 + temptax3 + temptax4 + temptax5 + temptax6 + temptax7 + temptax8 + temptax9

        FilePut(6, GrandCompanyRevenue, 30) 'save new grossrevenues
        FilePut(6, GrandCompanyTaxes, 50) 'save new taxes

        ' Recomputed because vloc was moved on by 10 when qtax was read.
        vloc = ((((quarter - 1) * 20) + 130)) 'location of latest data cash advanced

        'Put the quarter's cash advanced and tax back into file
        FilePut(6, qrev, vloc) 'save amount in cash advanced
        vloc = vloc + 10
        FilePut(6, qtax, vloc) 'save amount in taxes

        'incase expense values is toggled on

        If SaveInvExp Then

            ' Expense is booked only when SaveInvExp is on, and only after revenue is already
            ' written.
            DetermineHowMuchIsAddedAsExpense()

        End If

        'print the invoice

        If einvprints Then

            l_change_them.Visible = False

            b_print.Visible = False
            b_email.Visible = False
            b_help.Visible = False
            b_cancel.Visible = False
            Info.Visible = False

            Me.Refresh()


            PageSetupDialog1.Document = PrintDocument1

            ' Cancelling the page setup, or picking a printer that is not valid, skips printing
            ' only; the invoice and books are already saved.
            If (PageSetupDialog1.ShowDialog() = DialogResult.OK) Then

                PrintInvoice.PrinterSettings = PageSetupDialog1.PrinterSettings
                ' PrintForm prints with its printer settings' page layout: the page setup's choice goes there.
                PrintInvoice.PrinterSettings.DefaultPageSettings.Landscape = PageSetupDialog1.PageSettings.Landscape
                PrintInvoice.PrinterSettings.DefaultPageSettings.Margins = PageSetupDialog1.PageSettings.Margins
                PrintInvoice.PrinterSettings.DefaultPageSettings.PaperSize = PageSetupDialog1.PageSettings.PaperSize

                If (PrintInvoice.PrinterSettings.IsValid) Then

                    PrintInvoice.Print() 'Print-r go!

                End If

            End If

        End If

        ' The form closes whether or not anything printed.
        Me.Close()

    End Sub


    Private Sub b_email_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_email.MouseMove

        If oldinvoice Then

            Info.Text = "Click to email this saved invoice."

        Else

            Info.Text = "You can send this invoice via e-mail. If you do, it will look much different."

        End If

    End Sub


    Private Sub newinvoice_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, dp.MouseMove, p_itemnum.MouseMove, pp.MouseMove, qp.MouseMove, tap.MouseMove, topp.MouseMove

        ' Registered only when both flags are true; either one false shows Unregistered.
        If isreg1 = True And isreg2 = True Then

            Me.Text = "AutoInvoice Accountant 2008 - Registered"
            Info.Text = "AutoInvoice Accountant 2008 - Registered"

        End If

        If isreg1 = False Or isreg2 = False Then

            Me.Text = "AutoInvoice Accountant 2008 - Unregistered"
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"

        End If

    End Sub

    Private Sub l_q1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_q1.MouseMove, l_q2.MouseMove, l_q4.MouseMove, l_q3.MouseMove, l_q6.MouseMove, l_q5.MouseMove, l_q8.MouseMove, l_q7.MouseMove, l_q9.MouseMove
        ' On a saved invoice the hint is left unchanged.
        If oldinvoice = False Then Info.Text = "Click to enter the amount or void the item."

    End Sub
    Private Sub l_q1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q1.TextChanged

        ' No recalculation while search_inv exists, so the labels keep whatever is put in them
        ' then.
        If search_inv.Created Then

            Exit Sub

        End If

        ' A row whose tax label is empty is not recalculated at all, taxed or not.
        If l_d1.Text = "" Or l_t1.Text = "" Or l_q1.Text = "" Then Exit Sub

        If taxable Then

            ' taxes is a percentage. At 8 with price 10 and quantity 3 the tax is 0.08 * 10 * 3 =
            ' 2.4, stored as currency text.
            l_t1.Text = taxes / 100 * CDbl(l_p1.Text) * CDbl(l_q1.Text)
            l_t1.Text = FormatCurrency(l_t1.Text)


            ' The tax is read back from its currency text, so 3 * 10 + 2.4 gives a line total of
            ' 32.4.
            temp5 = (CDbl(l_q1.Text) * CDbl(l_p1.Text)) + CDbl(l_t1.Text)

        Else

            temp5 = CDbl(l_q1.Text) * CDbl(l_p1.Text)

        End If
        ' The line total is stored as plain number text, not currency like the tax.
        l_total1.Text = CStr(temp5)


    End Sub


    Private Sub l_q2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q2.TextChanged
        If search_inv.Created Then

            Exit Sub

        End If
        If l_d2.Text = "" Or l_t2.Text = "" Or l_q2.Text = "" Then Exit Sub

        If taxable Then

            l_t2.Text = taxes / 100 * CDbl(l_p2.Text) * CDbl(l_q2.Text)
            l_t2.Text = FormatCurrency(l_t2.Text)


            temp5 = (CDbl(l_q2.Text) * CDbl(l_p2.Text)) + CDbl(l_t2.Text)

        Else

            temp5 = CDbl(l_q2.Text) * CDbl(l_p2.Text)

        End If
        l_total2.Text = CStr(temp5)


    End Sub

    Private Sub l_q3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_q3.TextChanged
        If search_inv.Created Then

            Exit Sub

        End If
        If l_d3.Text = "" Or l_t3.Text = "" Or l_q3.Text = "" Then Exit Sub

        If taxable Then

            l_t3.Text = taxes / 100 * CDbl(l_p3.Text) * CDbl(l_q3.Text)
            l_t3.Text = FormatCurrency(l_t3.Text)


            temp5 = (CDbl(l_q3.Text) * CDbl(l_p3.Text)) + CDbl(l_t3.Text)

        Else

            temp5 = CDbl(l_q3.Text) * CDbl(l_p3.Text)

        End If
        l_total3.Text = CStr(temp5)

    End Sub

End Class
