' Windows form that builds, prints and books a new invoice. On load, when oldinvoice is False, it
' reads the company profile from file number 1 at fixed byte offsets and the saved-invoice count
' from invoice.ccc, then fills the labels. The print button checks the required fields and prints
' invprints copies through PrintInvoice. For a new invoice it then lowers stock in file 3 and
' copies the form into the shared inv_* fields for save_invoice_file. It also adds the total to
' client revenue in file 2 and to grand and quarterly totals in file 6, so those file numbers must
' already be open. The price labels put the clicked row number in temp before opening the price or
' item dialogs.
Partial Public Class newinvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only for a new invoice; with oldinvoice True every control keeps whatever it already
    ''' holds.
    ''' </summary>
    Private Sub newinvoice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If oldinvoice = False Then

            t_date.Text = Date.Today 'on loading we get the current date for this invoice

            ' The padding sets each string's length, and each length matches the gap between the
            ' offsets read below: 30 characters each for the fields at 10, 40 and 70, and 20 for
            ' the phone at 100.
            cname = "                              " ' 30
            caddr1 = "                              " '30
            caddr2 = "                              " '30
            cphone = "                    " '20

            ' Each of the three option captions at 785, 795 and 805 is 10 characters wide, so each
            ' is padded to 10.
            iren2 = "          " ' 10
            iren3 = "          " ' 10
            iren4 = "          " ' 10

            ' Offset 10 is used twice: for the invoice count in invoice.ccc and for the company
            ' name in file 1.
            vloc = 10

            ' With no invoice.ccc yet, both counters start at zero, so the first invoice is shown
            ' as number 1.
            If Not System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AutoInvoice Accountant\invoice.ccc") Then
                inv_nums = 0
                inv_number = 0
            Else

                ' Number 4 is closed first so FileOpen does not fail if that number is still open
                ' from an earlier load.
                FileClose(4)
                FileOpen(4, System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AutoInvoice Accountant\invoice.ccc", OpenMode.Binary)
                FileGet(4, inv_nums, vloc)
            End If

            FileGet(1, cname, vloc, False)

            vloc = 40
            FileGet(1, caddr1, vloc, False)
            vloc = 70
            FileGet(1, caddr2, vloc, False)
            vloc = 100
            FileGet(1, cphone, vloc, False)

            ' Offsets 145 to 805 are fixed places in the profile file; changing one needs the
            ' writer of that file changed too.
            vloc = 145 'first bool is logo
            FileGet(1, printlogo, vloc)

            vloc = 750
            FileGet(1, taxes, vloc)

            vloc = 760
            FileGet(1, invprints, vloc)

            vloc = 765
            FileGet(1, einvprints, vloc)

            vloc = 785 'option 2 and options 3 and 4
            FileGet(1, iren2, vloc, False)
            vloc = 795
            FileGet(1, iren3, vloc, False)
            vloc = 805
            FileGet(1, iren4, vloc, False)

            t_user.Text = empfname.Trim
            ' The next invoice number is the saved count plus one, e.g. 41 saved invoices show 42.
            t_invoice.Text = inv_nums + 1

            l_from.Text = "Ship from: " + cname
            l_from1.Text = caddr1
            l_from2.Text = caddr2
            l_from3.Text = cphone

            l_option2.Text = iren2.Trim
            l_option3.Text = iren3.Trim
            l_option4.Text = iren4.Trim

            ' E.g. taxes of 8 shows "Tax 8%".
            Label10.Text = "Tax " & taxes & "%"

            ' The logo is read into memory, so the profile can replace the file while this form
            ' is open; without logo.jpg the designer's picture stays.
            If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AutoInvoice Accountant\logo.jpg") Then p_logo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AutoInvoice Accountant\logo.jpg")))
        End If
    End Sub

    ''' <summary>
    ''' Checks fields, prints, and then, only for a new invoice, commits stock, the saved invoice
    ''' and all revenue and tax totals, in that order, before closing.
    ''' </summary>
    Private Sub b_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_print.Click
        ' l_from1 shows the first address line from the profile, padded, so blank means no
        ' company data has been entered.
        If l_from1.Text.Trim = "" Then
            MsgBox("An administrator must enter your company name before you can proceed. To do so, click inside the 'ship from' box.", MsgBoxStyle.Information, "Missing from data")
            Exit Sub
        End If

        ' An empty client line opens the client search instead of printing.
        If l_to1.Text = "" Then
            MsgBox("Who are you sending this to? After you click ok a form will show and you can pick a client from it.", MsgBoxStyle.Information, "Who is this is invoice for?")
            search_clients.Show()
            Exit Sub
        End If

        ' Only the first row is checked; lower rows may stay empty.
        If l_d1.Text = "" Or l_total1.Text = "" Then
            MsgBox("There are no items listed on this invoice.", MsgBoxStyle.Exclamation, "Something is missing in first item.")
            Exit Sub
        End If

        If t_po.Text = "" Then
            MsgBox("Please give this order a P.O. number before proceeding.")
            Exit Sub
        End If

        MsgBox("*NOTE* We are working on a way to center the printout. Currently, setting the margins does not seem to do anything.")

        ' These controls are hidden so the form image sent to the printer shows only invoice
        ' content; Refresh repaints before capture.
        l_change_them.Visible = False
        b_print.Visible = False
        b_email.Visible = False
        b_help.Visible = False
        b_SaveOnly.Visible = False
        b_cancel.Visible = False
        Info.Visible = False

        Me.CenterToScreen()
        Me.Refresh()
        PageSetupDialog1.Document = PrintDocument1
        PageSetupDialog1.PageSettings.Landscape = True

        ' An invalid printer leaves without saving anything.
        If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintInvoice.PrinterSettings = PageSetupDialog1.PrinterSettings
            ' PrintForm prints with its printer settings' page layout: the page setup's choice goes there.
            PrintInvoice.PrinterSettings.DefaultPageSettings.Landscape = PageSetupDialog1.PageSettings.Landscape
            PrintInvoice.PrinterSettings.DefaultPageSettings.Margins = PageSetupDialog1.PageSettings.Margins
            PrintInvoice.PrinterSettings.DefaultPageSettings.PaperSize = PageSetupDialog1.PageSettings.PaperSize
            If PrintInvoice.PrinterSettings.IsValid Then

                ' Prints invprints copies: with invprints 2, temp1 goes 1 then 2 and the loop ends
                ' after two prints.
                temp1 = 0

                Me.Refresh()
                Do Until temp1 = invprints
                    temp1 = temp1 + 1

                    PrintInvoice.Print()
                Loop
            Else
                Exit Sub
            End If
        End If

        ' A reprinted old invoice closes here, so stock and totals are not counted a second time.
        If oldinvoice = True Then
            Me.Close()
            Main.Show()
            Exit Sub
        End If

        ' Each filled row's quantity is taken off that item's stock and written back at its record
        ' position in file 3; e.g. stock 12 minus quantity 3 writes 9. Row 1 is not guarded
        ' because the check above requires it.
        Dim tq As Short


        tq = l_q1.Text 'items 1
        tempitem1quantity = tempitem1quantity - tq
        FilePut(3, tempitem1quantity, tempitem1location)

        If l_q2.Text <> "" Then
            tq = l_q2.Text 'items 2
            tempitem2quantity = tempitem2quantity - tq
            FilePut(3, tempitem2quantity, tempitem2location)
        End If

        If l_q3.Text <> "" Then
            tq = l_q3.Text 'items 3
            tempitem3quantity = tempitem3quantity - tq
            FilePut(3, tempitem3quantity, tempitem3location)
        End If

        If l_q4.Text <> "" Then
            tq = l_q4.Text 'items 4
            tempitem4quantity = tempitem4quantity - tq
            FilePut(3, tempitem4quantity, tempitem4location)
        End If

        If l_q5.Text <> "" Then
            tq = l_q5.Text 'items 5
            tempitem5quantity = tempitem5quantity - tq
            FilePut(3, tempitem5quantity, tempitem5location)
        End If

        If l_q6.Text <> "" Then
            tq = l_q6.Text 'items 6
            tempitem6quantity = tempitem6quantity - tq
            FilePut(3, tempitem6quantity, tempitem6location)
        End If

        If l_q7.Text <> "" Then
            tq = l_q7.Text 'items 7
            tempitem7quantity = tempitem7quantity - tq
            FilePut(3, tempitem7quantity, tempitem7location)
        End If

        If l_q8.Text <> "" Then
            tq = l_q8.Text 'items 8
            tempitem8quantity = tempitem8quantity - tq
            FilePut(3, tempitem8quantity, tempitem8location)
        End If

        If l_q9.Text <> "" Then
            tq = l_q9.Text 'items 9
            tempitem9quantity = tempitem9quantity - tq
            FilePut(3, tempitem9quantity, tempitem9location)
        End If

        ' vloc gets this invoice's offset from the count before it is raised, with 860 bytes per
        ' invoice after a 40-byte start; e.g. 5 saved invoices give 5*860+40 = 4340. vloc keeps
        ' this value until save_invoice_file runs.
        vloc = ((inv_nums * 860) + 40)
        inv_nums = inv_nums + 1
        inv_number = inv_number + 1

        inv_date = t_date.Text
        inv_number = t_invoice.Text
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

        ' Quantities and prices are copied only from non-empty labels; for an empty row the inv_qN
        ' and inv_pN fields keep whatever they held before.
        If l_q1.Text <> "" Then
            inv_q1 = l_q1.Text
        End If
        If l_q2.Text <> "" Then
            inv_q2 = l_q2.Text
        End If
        If l_q3.Text <> "" Then
            inv_q3 = l_q3.Text
        End If
        If l_q4.Text <> "" Then
            inv_q4 = l_q4.Text
        End If
        If l_q5.Text <> "" Then
            inv_q5 = l_q5.Text
        End If
        If l_q6.Text <> "" Then
            inv_q6 = l_q6.Text
        End If
        If l_q7.Text <> "" Then
            inv_q7 = l_q7.Text
        End If
        If l_q8.Text <> "" Then
            inv_q8 = l_q8.Text
        End If
        If l_q9.Text <> "" Then
            inv_q9 = l_q9.Text
        End If

        ' Descriptions are copied for all nine rows, empty or not.
        inv_d1 = l_d1.Text
        inv_d2 = l_d2.Text
        inv_d3 = l_d3.Text
        inv_d4 = l_d4.Text
        inv_d5 = l_d5.Text
        inv_d6 = l_d6.Text
        inv_d7 = l_d7.Text
        inv_d8 = l_d8.Text
        inv_d9 = l_d9.Text

        If l_p1.Text <> "" Then
            inv_p1 = l_p1.Text
        End If
        If l_p2.Text <> "" Then
            inv_p2 = l_p2.Text
        End If
        If l_p3.Text <> "" Then
            inv_p3 = l_p3.Text
        End If
        If l_p4.Text <> "" Then
            inv_p4 = l_p4.Text
        End If
        If l_p5.Text <> "" Then
            inv_p5 = l_p5.Text
        End If
        If l_p6.Text <> "" Then
            inv_p6 = l_p6.Text
        End If
        If l_p7.Text <> "" Then
            inv_p7 = l_p7.Text
        End If
        If l_p8.Text <> "" Then
            inv_p8 = l_p8.Text
        End If
        If l_p9.Text <> "" Then
            inv_p9 = l_p9.Text
        End If

        inv_taxp = taxes

        ' A row counts as taxed when its tax label carries tax; this must run before the blanks
        ' are filled with 0 below.
        If row_taxed(1) Then
            '0 or 1
            inv_tax1 = True
        Else
            inv_tax1 = False
        End If

        If row_taxed(2) Then
            '0 or 1
            inv_tax2 = True
        Else
            inv_tax2 = False
        End If

        If row_taxed(3) Then
            '0 or 1
            inv_tax3 = True
        Else
            inv_tax3 = False
        End If

        If row_taxed(4) Then
            '0 or 1
            inv_tax4 = True
        Else
            inv_tax4 = False
        End If

        If row_taxed(5) Then
            '0 or 1
            inv_tax5 = True
        Else
            inv_tax5 = False
        End If

        If row_taxed(6) Then
            '0 or 1
            inv_tax6 = True
        Else
            inv_tax6 = False
        End If

        If row_taxed(7) Then
            '0 or 1
            inv_tax7 = True
        Else
            inv_tax7 = False
        End If

        If row_taxed(8) Then
            '0 or 1
            inv_tax8 = True
        Else
            inv_tax8 = False
        End If

        If row_taxed(9) Then
            '0 or 1
            inv_tax9 = True
        Else
            inv_tax9 = False
        End If

        ' Saves after every inv_* field and the tax flags are set, and before the tax labels are
        ' changed below.
        save_invoice_file() 'save the info into a file

        ' The value in l_total9 is the amount added to cmoney, the client's lifetime revenue, the
        ' grand revenue and the quarter's revenue.
        temp5 = l_total9.Text
        cmoney = cmoney + temp5
        ' The client's lifetime revenue lies 790 bytes before cmoney in file 2; e.g.
        ' cmoney_location 1000 puts it at 210. It is read, raised and written back at the same
        ' place.
        vloc = (cmoney_location - 790) 'LIFETIME REVENUE, as the e-mail path
        FileGet(2, clrev, vloc)
        clrev += temp5
        FilePut(2, clrev, vloc)

        vloc = cmoney_location
        FilePut(2, cmoney, vloc)

        Dim quarter As Short

        ' Calendar quarter from the month: August gives (8-1)\3+1 = 3.
        quarter = (Date.Today.Month - 1) \ 3 + 1

        ' File 6 holds grand revenue at 30 and grand taxes at 50, read here and written back after
        ' the sums below.
        FileGet(6, GrandCompanyRevenue, 30) 'read them from the totalandtax file
        FileGet(6, GrandCompanyTaxes, 50)

        Dim qrev As Decimal
        Dim qtax As Decimal

        ' Each quarter takes 20 bytes from 130, revenue first and tax 10 bytes later; quarter 3
        ' uses 170 and 180, quarter 4 uses 190 and 200.
        vloc = 130 + (((quarter - 1) * 20))
        FileGet(6, qrev, vloc)

        vloc = vloc + 10
        FileGet(6, qtax, vloc)

        qrev = qrev + temp5

        ' Empty tax labels become 0 so the Decimal conversions below do not fail; this also
        ' changes what the form shows.
        If l_t1.Text = "" Then
            l_t1.Text = 0
        End If
        If l_t2.Text = "" Then
            l_t2.Text = 0
        End If
        If l_t3.Text = "" Then
            l_t3.Text = 0
        End If
        If l_t4.Text = "" Then
            l_t4.Text = 0
        End If
        If l_t5.Text = "" Then
            l_t5.Text = 0
        End If
        If l_t6.Text = "" Then
            l_t6.Text = 0
        End If
        If l_t7.Text = "" Then
            l_t7.Text = 0
        End If
        If l_t8.Text = "" Then
            l_t8.Text = 0
        End If
        If l_t9.Text = "" Then
            l_t9.Text = 0
        End If

        Dim temptax1 As Decimal = l_t1.Text
        Dim temptax2 As Decimal = l_t2.Text
        Dim temptax3 As Decimal = l_t3.Text
        Dim temptax4 As Decimal = l_t4.Text
        Dim temptax5 As Decimal = l_t5.Text
        Dim temptax6 As Decimal = l_t6.Text
        Dim temptax7 As Decimal = l_t7.Text
        Dim temptax8 As Decimal = l_t8.Text
        Dim temptax9 As Decimal = l_t9.Text

        ' The nine row taxes are summed into the quarter's tax and, below, into the grand tax
        ' total.
        qtax = qtax + (temptax1 + temptax2 + temptax3 + temptax4 + temptax5 + temptax6 + temptax7 + temptax8 + temptax9)

        GrandCompanyRevenue = GrandCompanyRevenue + temp5
        GrandCompanyTaxes = GrandCompanyTaxes + (temptax1 + temptax2 + temptax3 + temptax4 + temptax5 + temptax6 + temptax7 + temptax8 + temptax9)

        FilePut(6, GrandCompanyRevenue, 30) 'write them to the file totalandtax file
        FilePut(6, GrandCompanyTaxes, 50)

        vloc = 130 + (((quarter - 1) * 20))
        FilePut(6, qrev, vloc)

        vloc = vloc + 10
        FilePut(6, qtax, vloc)

        ' Expense booking runs only when SaveInvExp is set, after all totals are written.
        If SaveInvExp = True Then
            DetermineHowMuchIsAddedAsExpense()
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows a hint in Info while the pointer is over the sender address, only when building a new
    ''' invoice.
    ''' </summary>
    Private Sub l_from1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove, l_from3.MouseMove, l_from2.MouseMove, l_from1.MouseMove
        If oldinvoice = False Then
            Info.Text = "Click to change your business address."
        End If
    End Sub

    ''' <summary>
    ''' Clicking the client address opens the client search, only for a new invoice.
    ''' </summary>
    Private Sub l_to1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.Click, l_to3.Click, l_to2.Click, l_to1.Click
        If oldinvoice = False Then
            search_clients.Show()
        End If
    End Sub

    Private Sub l_to1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseMove, l_to3.MouseMove, l_to2.MouseMove, l_to1.MouseMove
        If oldinvoice = False Then
            Info.Text = "Click to change this client's address."
        End If
    End Sub

    ''' <summary>
    ''' This hint shows for old invoices too, since it does not check oldinvoice.
    ''' </summary>
    Private Sub p_logo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles p_logo.MouseMove
        Info.Text = "Click to change or remove logo."
    End Sub

    ''' <summary>
    ''' Hint for the editable option and user fields, shown only for a new invoice.
    ''' </summary>
    Private Sub l_option2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_option4.MouseMove, l_option2.MouseMove, l_option3.MouseMove, t_user.MouseMove, t_option2.MouseMove, t_option3.MouseMove, t_option4.MouseMove
        If oldinvoice = False Then
            Info.Text = "You may change this to include data not covered by this program."
        End If
    End Sub

    ''' <summary>
    ''' Opens the profile form whatever the value of oldinvoice.
    ''' </summary>
    Private Sub l_from_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_from.Click
        profile.Show()
    End Sub

    ''' <summary>
    ''' Only admins can change a price, and never on an old invoice. temp holds the clicked row
    ''' number before either dialog opens. This row opens its dialogs modally, while rows 2 to 6 use
    ''' Show.
    ''' </summary>
    Private Sub l_p1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p1.Click
        If admin = True Then
            If oldinvoice = True Then Exit Sub
            temp = 1
            If l_d1.Text = "" Then
                MsgBox("You must first select an item.")
                search_inv.ShowDialog()
            Else
                newprice.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A row with no item opens the item search; if the row above is empty too, only a message
    ''' shows, so rows are filled top to bottom.
    ''' </summary>
    Private Sub l_p2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p2.Click
        If admin = True Then
            If oldinvoice = True Then Exit Sub
            temp = 2

            If l_d2.Text = "" Then
                If l_d1.Text = "" Then
                    MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
                Else
                    MsgBox("You must first select an item.")
                    search_inv.Show()
                End If
            Else
                newprice.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rule as row 2, with row 2 as the row above.
    ''' </summary>
    Private Sub l_p3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p3.Click
        If admin = True Then
            If oldinvoice = True Then Exit Sub
            temp = 3
            If l_d3.Text = "" Then
                If l_d2.Text = "" Then
                    MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
                Else
                    MsgBox("You must first select an item.")
                    search_inv.Show()
                End If
            Else
                newprice.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule, with row 3 as the row above.
    ''' </summary>
    Private Sub l_p4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p4.Click
        If admin = True Then
            If oldinvoice = True Then Exit Sub
            temp = 4
            If l_d4.Text = "" Then
                If l_d3.Text = "" Then
                    MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
                Else
                    MsgBox("You must first select an item.")
                    search_inv.Show()
                End If
            Else
                newprice.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule, with row 4 as the row above.
    ''' </summary>
    Private Sub l_p5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p5.Click
        If admin = True Then
            If oldinvoice = True Then Exit Sub
            temp = 5
            If l_d5.Text = "" Then
                If l_d4.Text = "" Then
                    MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
                Else
                    MsgBox("You must first select an item.")
                    search_inv.Show()
                End If
            Else
                newprice.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule, with row 5 as the row above.
    ''' </summary>
    Private Sub l_p6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_p6.Click
        If admin = True Then
            If oldinvoice = True Then Exit Sub
            temp = 6
            If l_d6.Text = "" Then
                If l_d5.Text = "" Then
                    MsgBox("What are you trying to change the price of? You should complete this form in order from top to bottom.")
                Else
                    MsgBox("You must first select an item.")
                    search_inv.Show()
                End If
            Else
                newprice.Show()
            End If
        End If
    End Sub

End Class
