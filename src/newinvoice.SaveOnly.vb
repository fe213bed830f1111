' Saves the invoice shown on the form without further steps, updating several data files along the
' way. The Save Only click handler first checks the required fields. It then reduces each listed
' item's stock in file 3 and copies the form's header, address, item, price and tax-flag values
' into shared inv_ fields before calling save_invoice_file. Next it adds the amount in l_total9 to
' revenue totals in file 2 and to grand and current-quarter totals in file 6. When SaveInvExp is
' set, it finally calls DetermineHowMuchIsAddedAsExpense, which reuses the shared scratch values
' vloc, temp1, temp5 and desc, so the two methods must not overlap. File numbers 2, 3 and 6 must
' already be open, and the tempitemN quantity and location values must already be loaded.
Partial Public Class newinvoice
    Inherits System.Windows.Forms.Form

    Private Sub b_SaveOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SaveOnly.Click

        ' Stock deltas use Short, so each quantity label must hold a whole number from -32768 to
        ' 32767; any other text makes CShort throw before that line's inventory write.
        Dim q1quantity, q2quantity, q3quantity, q4quantity, q5quantity, q6quantity, q7quantity, q8quantity, q9quantity As Short


        If l_from1.Text = "" Then
            'if from address is empty then the user is encouraged to put his address in
            MsgBox("An administrator must enter your company name before you can proceed. To do so, click inside the 'ship from' box.", MsgBoxStyle.Information, "Missing from data")
            ' Each check exits before any file is written, so a rejected save leaves every file
            ' untouched.
            Exit Sub
        ElseIf (l_d1.Text = "" Or l_total1.Text = "") Then
            'error when trying to enter a zero or null item/in a loop
            MsgBox("There are no items listed on this invoice.", MsgBoxStyle.Exclamation, "Something is missing in first item.")
            Exit Sub
        ElseIf t_po.Text = "" Then
            'error if p.o. number is empty
            MsgBox("Please give this order a P.O. number before proceeding.")
            Exit Sub
        End If

        'update inventory file after
        'reducing quantites of items sold/displayed on this inv.

        q1quantity = CShort(l_q1.Text)
        tempitem1quantity = tempitem1quantity - q1quantity
        ' Writes the reduced stock count back to file 3 at the record position held in
        ' tempitem1location. Line one is always processed because the earlier checks require a
        ' first item.
        FilePut(3, tempitem1quantity, tempitem1location)

        ' A blank quantity label skips that row entirely, so its inventory record is not touched.
        If Not l_q2.Text = "" Then
            q2quantity = CShort(l_q2.Text)
            tempitem2quantity = tempitem2quantity - q2quantity
            FilePut(3, tempitem2quantity, tempitem2location)
        End If

        If Not l_q3.Text = "" Then
            q3quantity = CShort(l_q3.Text)
            tempitem3quantity = tempitem3quantity - q3quantity
            FilePut(3, tempitem3quantity, tempitem3location)
        End If

        If Not l_q4.Text = "" Then
            q4quantity = CShort(l_q4.Text)
            tempitem4quantity = tempitem4quantity - q4quantity
            FilePut(3, tempitem4quantity, tempitem4location)
        End If

        If Not l_q5.Text = "" Then
            q5quantity = CShort(l_q5.Text)
            tempitem5quantity = tempitem5quantity - q5quantity
            FilePut(3, tempitem5quantity, tempitem5location)
        End If

        If Not l_q6.Text = "" Then
            q6quantity = CShort(l_q6.Text)
            tempitem6quantity = tempitem6quantity - q6quantity
            FilePut(3, tempitem6quantity, tempitem6location)
        End If

        If Not l_q7.Text = "" Then
            q7quantity = CShort(l_q7.Text)
            tempitem7quantity = tempitem7quantity - q7quantity
            FilePut(3, tempitem7quantity, tempitem7location)
        End If

        If Not l_q8.Text = "" Then
            q8quantity = CShort(l_q8.Text)
            tempitem8quantity = tempitem8quantity - q8quantity
            FilePut(3, tempitem8quantity, tempitem8location)
        End If

        If Not l_q9.Text = "" Then
            q9quantity = CShort(l_q9.Text)
            tempitem9quantity = tempitem9quantity - q9quantity
            FilePut(3, tempitem9quantity, tempitem9location)
        End If

        ' Position is taken from the invoice count before it is incremented, with 860 bytes per
        ' invoice after a 40-byte start: a count of 0 gives 40, and a count of 2 gives 1760. It is
        ' set before save_invoice_file is called.
        vloc = (inv_nums * 860) + 40
        inv_nums = inv_nums + 1
        inv_number = inv_number + 1

        'RECORD INV INFO

        inv_date = t_date.Text
        ' inv_number is replaced here by the text of t_invoice, whatever the increment above
        ' produced.
        inv_number = t_invoice.Text

        'RECORD INV INFO
        inv_po = t_po.Text
        inv_terms = t_terms.Text
        inv_opt2 = l_option2.Text
        inv_opt3 = l_option3.Text
        inv_opt4 = l_option4.Text
        TheUser = t_user.Text
        inv_wopt2 = t_option2.Text
        inv_wopt3 = t_option3.Text
        inv_wopt4 = t_option4.Text

        'SHIP TO/BILL TO: DISPLAY COMPANY + ADDRESS ON SELL COPY
        inv_to = l_to.Text
        inv_to1 = l_to1.Text
        inv_to2 = l_to2.Text
        inv_to3 = l_to3.Text
        inv_to_email = clemail

        'ENTER QUANTITIES IF ITEM HAS BEEN ENTERED BY YOU
        If Not l_q1.Text = "" Then
            ' Quantities are stored here with CInt. When a label is blank, inv_qN keeps whatever
            ' value it held before this save.
            inv_q1 = CInt(l_q1.Text)
        End If

        If Not l_q2.Text = "" Then
            inv_q2 = CInt(l_q2.Text)
        End If

        If Not l_q3.Text = "" Then
            inv_q3 = CInt(l_q3.Text)
        End If

        If Not l_q4.Text = "" Then
            inv_q4 = CInt(l_q4.Text)
        End If

        If Not l_q5.Text = "" Then
            inv_q5 = CInt(l_q5.Text)
        End If

        If Not l_q6.Text = "" Then
            inv_q6 = CInt(l_q6.Text)
        End If

        If Not l_q7.Text = "" Then
            inv_q7 = CInt(l_q7.Text)
        End If

        If Not l_q8.Text = "" Then
            inv_q8 = CInt(l_q8.Text)
        End If

        If Not l_q9.Text = "" Then
            inv_q9 = CInt(l_q9.Text)
        End If

        ' Descriptions are copied unconditionally, so blank rows store empty text.
        inv_d1 = l_d1.Text
        inv_d2 = l_d2.Text
        inv_d3 = l_d3.Text
        inv_d4 = l_d4.Text
        inv_d5 = l_d5.Text
        inv_d6 = l_d6.Text
        inv_d7 = l_d7.Text
        inv_d8 = l_d8.Text
        inv_d9 = l_d9.Text

        'UNIT PRICE DATA STORED HERE

        If Not l_p1.Text = "" Then
            ' Unit prices use CDec. As with quantities, a blank label leaves the previous inv_pN
            ' value in place.
            inv_p1 = CDec(l_p1.Text)
        End If

        If Not l_p2.Text = "" Then
            inv_p2 = CDec(l_p2.Text)
        End If

        If Not l_p3.Text = "" Then
            inv_p3 = CDec(l_p3.Text)
        End If

        If Not l_p4.Text = "" Then
            inv_p4 = CDec(l_p4.Text)
        End If

        If Not l_p5.Text = "" Then
            inv_p5 = CDec(l_p5.Text)
        End If

        If Not l_p6.Text = "" Then
            inv_p6 = CDec(l_p6.Text)
        End If


        If Not l_p7.Text = "" Then
            inv_p7 = CDec(l_p7.Text)
        End If

        If Not l_p8.Text = "" Then
            inv_p8 = CDec(l_p8.Text)
        End If

        If Not l_p9.Text = "" Then
            inv_p9 = CDec(l_p9.Text)
        End If

        inv_taxp = taxes

        ' Tax in an item's tax label marks that item as taxed.
        If row_taxed(1) Then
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
        ' Called only after every inv_ field above has been filled in, and before any revenue
        ' figure is changed.
        Call save_invoice_file()

        'ADD COMPANY REVENUE..

        'this temp is so we know what to add to "cmoney" which
        'is the revenue variable

        'WARNING. YOU MUST CLEAR THIS VARIABLE TO ZERO WHEN SAVING OF
        'ANY KIND IS ACTUALLY MADE

        temp5 = CDec(l_total9.Text)

        ' cmoney holds a running total in memory, and the sum is written to file 2 at
        ' cmoney_location below.
        cmoney = cmoney + temp5
        ' The lifetime figure sits 790 bytes before cmoney_location; for example, a location of
        ' 1000 gives 210. It is read, increased by the same amount and written back to the same
        ' spot.
        vloc = (cmoney_location - 790) 'LIFETIME REVENUE, as the e-mail path
        FileGet(2, clrev, vloc)
        clrev += temp5
        FilePut(2, clrev, vloc)
        vloc = cmoney_location
        FilePut(2, cmoney, vloc)

        'add taxes for each item. If none, then subtotal is same as subtotal :)

        Dim quarter As Short
        ' Integer division maps months to quarters: January to March give 1, and August gives (7 \
        ' 3) + 1 = 3.
        quarter = ((Date.Today.Month - 1) \ 3) + 1
        'quarter number... full beginning


        'STEP ONE: retrieve quarter being modified. add $ to quarter total and cumulative total
        'STEP TWO save

        'Grand Company Revenue is filed right after bank account
        '30 is offset for GCR

        FileGet(6, GrandCompanyRevenue, 30)
        FileGet(6, GrandCompanyTaxes, 50)

        'starting record of the current quarter
        vloc = 130 + ((quarter - 1) * 20)

        'quarter revenue
        Dim qrev As Decimal

        ' The quarter block starts at 130 + (quarter - 1) * 20, which gives 130, 150, 170 and 190.
        ' The quarter revenue is at the block start and the second value is 10 after it.
        FileGet(6, qrev, vloc)
        vloc = vloc + 10

        'quarter taxes
        Dim qtax As Decimal

        FileGet(6, qtax, vloc)
        ' Revenue is added only after both quarter values have been read, because vloc has already
        ' moved on to the tax slot.
        qrev = qrev + temp5


        ' Blank tax labels are set to "0" so the CDec calls below do not throw. This also changes
        ' the visible label text before the form closes.
        If l_t1.Text = "" Then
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


        Dim temptax1, temptax2, temptax3, temptax4, temptax5, temptax6, temptax7, temptax8, temptax9 As Decimal

        temptax1 = CDec(l_t1.Text)
        temptax2 = CDec(l_t2.Text)
        temptax3 = CDec(l_t3.Text)
        temptax4 = CDec(l_t4.Text)
        temptax5 = CDec(l_t5.Text)
        temptax6 = CDec(l_t6.Text)
        temptax7 = CDec(l_t7.Text)
        temptax8 = CDec(l_t8.Text)
        temptax9 = CDec(l_t9.Text)

        ' The nine per-line taxes are summed, and the same sum goes to the quarter total here and
        ' to the grand total below.
        qtax = qtax + (temptax1 + temptax2 + temptax3 + temptax4 + temptax5 + temptax6 + temptax7 + temptax8 + temptax9)


        GrandCompanyRevenue = GrandCompanyRevenue + temp5
        GrandCompanyTaxes = GrandCompanyTaxes + (temptax1 + temptax2 + temptax3 + temptax4 + temptax5 + temptax6 + temptax7 + temptax8 + temptax9)

        'stepping amount
        FilePut(6, GrandCompanyRevenue, 30)
        FilePut(6, GrandCompanyTaxes, 50)

        ' vloc is recomputed because it was advanced by 10 during the reads. The writes go back to
        ' the same quarter slots, e.g. 170 and 180 for quarter 3.
        vloc = 130 + ((quarter - 1) * 20)
        FilePut(6, qrev, vloc)
        vloc = vloc + 10
        FilePut(6, qtax, vloc)

        ' Expenses are recorded only when SaveInvExp is true, and only after all revenue writes
        ' have finished, since the expense method overwrites temp5.
        If SaveInvExp Then
            DetermineHowMuchIsAddedAsExpense()
        End If

        ' The form closes only after every write above has completed. An exception from an earlier
        ' conversion leaves the writes already made in place and the form open.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Computes the cost of goods on this invoice and adds it to the current quarter's expense slot
    ''' in file 6. For each row with a description, it scans file 3 from the start for the inventory
    ''' record with that description. It reads the unit cost from that record, multiplies it by the
    ''' row's quantity and accumulates the result in temp5.
    ''' </summary>
    Public Sub DetermineHowMuchIsAddedAsExpense()

        Dim LoopQuantity As Integer
        ' Resetting temp5 discards the invoice total the click handler stored there, which the
        ' handler no longer needs by the time it calls this method.
        temp5 = 0

        desc = ""
        temp1 = 0
        ' Records are 185 bytes apart, starting at 40. The loop ends only when a record's trimmed
        ' description equals the row's trimmed description. For example, the third record is read
        ' at 2 * 185 + 40 = 410, and vloc keeps the start of the matching record.
        Do While Not desc.Trim = l_d1.Text.Trim
            ' desc is refilled with 40 spaces before each read because, for a file opened for
            ' binary access, FileGet reads as many characters as the string already holds.
            desc = "                                        "
            vloc = (temp1 * 185) + 40
            temp1 = temp1 + 1
            FileGet(3, desc, vloc, False)
        Loop
        ' Unit cost is stored 75 bytes after the start of its inventory record.
        vloc = vloc + 75
        FileGet(3, icost, vloc)
        LoopQuantity = CInt(l_q1.Text)
        ' For example, a quantity of 3 at a cost of 4.50 gives 13.50. Row one is always costed,
        ' while the rows below are costed only when their description is not blank.
        temp5 = LoopQuantity * icost

        ' The same lookup is repeated for rows two to nine, and each row's cost is added to the
        ' running temp5 total.
        If Not l_d2.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d2.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q2.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        If Not l_d3.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d3.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q3.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        If Not l_d4.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d4.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q4.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        If Not l_d5.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d5.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q5.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        If Not l_d6.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d6.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q6.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        If Not l_d7.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d7.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q7.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        If Not l_d8.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d8.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q8.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        If Not l_d9.Text.Trim = "" Then
            desc = ""
            temp1 = 0
            Do While Not desc.Trim = l_d9.Text.Trim
                desc = "                                        "
                vloc = (temp1 * 185) + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc, False)
            Loop
            vloc = vloc + 75
            FileGet(3, icost, vloc)
            LoopQuantity = CInt(l_q9.Text)
            temp5 = temp5 + (LoopQuantity * icost)

        End If

        ' LoopQuantity is reused to hold the quarter number, computed the same way as in the click
        ' handler.
        LoopQuantity = (Date.Today.Month - 1) \ 3 + 1
        'quarter number... full beginning


        If LoopQuantity = 1 Then
            ' Quarterly expense slots sit at 250, 260, 270 and 280 in file 6, that is 250 +
            ' (quarter - 1) * 10. Exactly one of the four branches runs.
            FileGet(6, Q1InvExpenses, 250)
            Q1InvExpenses = Q1InvExpenses + temp5
            FilePut(6, Q1InvExpenses, 250)
        End If


        If LoopQuantity = 2 Then
            FileGet(6, Q2InvExpenses, 260)
            Q2InvExpenses = Q2InvExpenses + temp5
            FilePut(6, Q2InvExpenses, 260)
        End If

        If LoopQuantity = 3 Then
            FileGet(6, Q3InvExpenses, 270)
            Q3InvExpenses = Q3InvExpenses + temp5
            FilePut(6, Q3InvExpenses, 270)
        End If
        If LoopQuantity = 4 Then
            FileGet(6, Q4InvExpenses, 280)
            Q4InvExpenses = Q4InvExpenses + temp5
            FilePut(6, Q4InvExpenses, 280)
        End If
    End Sub


    Private Sub b_SaveOnly_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_SaveOnly.MouseMove
        ' Updates the info text on every mouse movement over the button, not just once on entry.
        Info.Text = "The save only feature is included mainly for testing this product."
    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    Private Sub t_date_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_date.TextChanged

    End Sub

    Private Sub t_po_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_po.TextChanged

    End Sub
End Class
