''' <summary>
''' Shows a summary of revenue, expenses and profit for the year, and lets the user add, edit and
''' remove per-quarter expenses kept at fixed byte offsets in file 6. On load it totals what clients
''' owe from file 2 and reads the all-years, quarterly revenue, tax, refund and inventory-expense
''' fields. It also sums each quarter's expense records and fills the text boxes, working out every
''' total from the unformatted text before formatting it all as currency. Each quarter has a count
''' at 310, 2320, 4330 or 6340, followed by 40-byte records: a 20-character description, with the
''' amount 20 bytes in. The checked quarter radio button picks which block the lists show and which
''' block the add, edit and remove handlers write to. ListBox1 always gets one entry per counted
''' slot, blanks included, so its selected index gives the slot offset. b_Edit being disabled is the
''' signal to b_ok_Click to overwrite a record instead of appending one.
''' </summary>
Public Class BusinessRevenue

    ''' <summary>
    ''' Scratch accumulator shared by every handler here: each total is built in it by converting
    ''' text-box strings to Decimal, then written back to a box. Its value between handlers carries
    ''' no meaning, so every use starts by assigning to it.
    ''' </summary>
    Public GetTotal As Decimal

    ''' <summary>
    ''' Main is shown before Me.Close so control passes back to it. Nothing is written to disk on
    ''' the way out.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click

        Main.Show()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds the whole screen in one pass: the client balance line, the current-quarter highlight,
    ''' the current quarter's expense lists, and every revenue, refund, expense and profit box. Each
    ''' figure is reread from files 2 and 6, so reopening the form reflects any change saved since.
    ''' </summary>
    Private Sub BusinessRevenue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim datestring As String = ""
        Dim bquarter As Short
        ' Counts only client records whose name is not blank.
        Dim clientctr As Short

        ' Calendar quarter from the month by integer division: May gives (5 - 1) \ 3 + 1 = 2, and
        ' December gives (12 - 1) \ 3 + 1 = 4. bquarter later decides which quarter's descriptions
        ' fill the lists.
        bquarter = (Month(Today) - 1) \ 3 + 1

        ' Only one of the four blocks matches, since bquarter is always 1 to 4. It picks the
        ' ordinal suffix, turns that quarter's label blue and checks its radio button, so add,
        ' edit and remove target the current quarter until the user picks another.
        If bquarter = 1 Then
            datestring = "st"
            Label1.ForeColor = Color.Blue
            r_q1.Checked = True
        End If

        If bquarter = 2 Then
            datestring = "nd"
            Label2.ForeColor = Color.Blue
            r_q2.Checked = True
        End If

        If bquarter = 3 Then
            datestring = "rd"
            Label3.ForeColor = Color.Blue
            r_q3.Checked = True
        End If

        If bquarter = 4 Then
            datestring = "th"
            Label4.ForeColor = Color.Blue
            r_q4.Checked = True
        End If

        ' Produces text such as "You are currently in the 2nd quarter of " followed by the year.
        l_quarteryear.Text = "You are currently in the " & bquarter & datestring & " quarter of " & Today.Year

        'show the total amount the business is owed
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\cdat.ccc") = True Then

            ' The client line is made visible only when the client data file exists; otherwise the
            ' loop is skipped and clientctr stays 0.
            Label12.Visible = True

            ' temp1 is shared with the expense loops and other handlers, so it is reset before
            ' counting.
            temp1 = 0
            clientctr = 0
            GetTotal = 0

            ' Byte 1 of file 2 holds the client count; the loop visits that many 1000-byte
            ' records, and with a count of 0 it runs no times and the total stays 0.
            FileGet(2, cnums, 1) 'get total number of clients

            Do Until temp1 = cnums

                ' Record n starts at n * 1000 + 10, so client 0 is at 10 and client 3 at 3010. The
                ' 30-character name is read there, and the amount 970 bytes further on (980 and
                ' 3980).
                vloc = (temp1 * 1000) + 10 'assume that each record is 1000 in size.
                clname = "                              "
                FileGet(2, clname, vloc, False)

                ' A blank name marks an empty slot: it is neither counted nor added to the total.
                If clname.Trim <> "" Then

                    clientctr += 1
                    vloc = vloc + 970
                    FileGet(2, cmoney, vloc)
                    GetTotal = GetTotal + cmoney

                End If

                temp1 += 1

            Loop

        End If

        ' Sending the total through FormatCurrency and back into the Decimal rounds it to the
        ' regional currency decimals before it is shown.
        GetTotal = FormatCurrency(GetTotal)

        ' A negative total means that, overall, the clients are owed money, so the sentence
        ' changes to say so.
        If GetTotal < 0 Then
            Label12.Text = "You have a total of " & clientctr & " clients who are owed  $" & GetTotal
        Else
            Label12.Text = "You have a total of " & clientctr & " clients who owe " & cname.Trim & " $" & GetTotal
        End If

        'ok now show the total revenue made by the company.
        'Basically funds are held in file 5 with the exception of the refunded amount that gets added back to revenue but subtracted from sales in file 6
        'First retrieve the total
        FileGet(6, GrandCompanyRevenue, 30)
        ' Fixed offsets in file 6: the all-years revenue is at 30 and taxes at 50. Quarterly
        ' revenue and tax pairs sit at 130/140, 150/160, 170/180 and 190/200, refunds at 210 to
        ' 240, and inventory expenses at 250 to 280.
        FileGet(6, GrandCompanyTaxes, 50)
        FileGet(6, StoredYear, 70)
        FileGet(6, AccruingRevenueQ1, 130)
        FileGet(6, AccruingTaxesQ1, 140)
        FileGet(6, AccruingRevenueQ2, 150)
        FileGet(6, AccruingTaxesQ2, 160)
        FileGet(6, AccruingRevenueQ3, 170)
        FileGet(6, AccruingTaxesQ3, 180)
        FileGet(6, AccruingRevenueQ4, 190)
        FileGet(6, AccruingTaxesQ4, 200)
        FileGet(6, TotalRefundsQ1, 210)
        FileGet(6, TotalRefundsQ2, 220)
        FileGet(6, TotalRefundsQ3, 230)
        FileGet(6, TotalRefundsQ4, 240)
        ' The quarterly inventory expenses read here join the expense boxes only when SaveInvExp
        ' is True.
        FileGet(6, Q1InvExpenses, 250)
        FileGet(6, Q2InvExpenses, 260)
        FileGet(6, Q3InvExpenses, 270)
        FileGet(6, Q4InvExpenses, 280)

        'get 1st quarter expenses
        vloc = 310
        ' The count of Q1 expense records sits at 310. Its records follow from 320, 40 bytes each,
        ' which is why vloc then moves on by 10.
        FileGet(6, Expenses, vloc)

        vloc = vloc + 10

        ' Each expense loop only adds, so all four quarter sums start at zero here, before any
        ' loop runs.
        temp1 = 0
        temp5 = 0
        Q1Expense = 0
        Q2Expense = 0
        Q3Expense = 0
        Q4Expense = 0

        ' Each pass reads one 40-byte record: the description at vloc and the amount at vloc + 20.
        ' With 3 records, Q1 reads 320/340, 360/380 and 400/420, then stops when temp1 reaches 3.
        Do Until temp1 = Expenses

            ExpenseDescription = "                    "
            FileGet(6, ExpenseDescription, vloc, False)
            ' Only the current quarter's descriptions are listed, matching the radio button
            ' checked above, but every quarter's amounts are still summed. Both lists get each
            ' description, blanks included, so a ListBox1 index equals a slot number.
            If bquarter = 1 Then
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
            End If
            FileGet(6, temp5, vloc + 20)
            Q1Expense = Q1Expense + temp5
            vloc = vloc + 40
            temp1 = temp1 + 1

        Loop

        'get 2nd quarter expenses
        vloc = 2320
        ' The Q2 block begins 2010 bytes after Q1's (310 + 2010 = 2320): a 10-byte count plus room
        ' for 50 records of 40 bytes.
        FileGet(6, Expenses, vloc)

        vloc = vloc + 10

        temp1 = 0
        temp5 = 0

        Do Until temp1 = Expenses

            ExpenseDescription = "                    "
            FileGet(6, ExpenseDescription, vloc, False)
            If bquarter = 2 Then
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
            End If
            FileGet(6, temp5, vloc + 20)
            Q2Expense = Q2Expense + temp5
            vloc = vloc + 40
            temp1 = temp1 + 1

        Loop

        'get 3rd quarter expenses
        vloc = 4330
        ' The Q3 count is at 2320 + 2010 = 4330, and its first record at 4340.
        FileGet(6, Expenses, vloc)

        vloc = vloc + 10

        temp1 = 0
        temp5 = 0

        Do Until temp1 = Expenses

            ExpenseDescription = "                    "
            FileGet(6, ExpenseDescription, vloc, False)
            If bquarter = 3 Then
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
            End If
            FileGet(6, temp5, vloc + 20)
            Q3Expense = Q3Expense + temp5
            vloc = vloc + 40
            temp1 = temp1 + 1

        Loop

        'get 4th quarter expenses
        vloc = 6340
        ' The Q4 count is at 4330 + 2010 = 6340, and its first record at 6350.
        FileGet(6, Expenses, vloc)

        vloc = vloc + 10

        temp1 = 0
        temp5 = 0

        Do Until temp1 = Expenses

            ExpenseDescription = "                    "
            FileGet(6, ExpenseDescription, vloc, False)
            If bquarter = 4 Then
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
            End If
            FileGet(6, temp5, vloc + 20)
            Q4Expense = Q4Expense + temp5
            vloc = vloc + 40
            temp1 = temp1 + 1

        Loop


        ' The boxes first receive raw values, because the totals below are worked out by
        ' converting this text back to Decimal. Currency formatting is applied only once every sum
        ' is done.
        t_AllCash.Text = GrandCompanyRevenue

        t_AllTaxes.Text = GrandCompanyTaxes

        t_q1Cash.Text = AccruingRevenueQ1
        t_q2Cash.Text = AccruingRevenueQ2
        t_q3Cash.Text = AccruingRevenueQ3
        t_q4Cash.Text = AccruingRevenueQ4

        t_q1Taxes.Text = AccruingTaxesQ1
        t_q2Taxes.Text = AccruingTaxesQ2
        t_q3Taxes.Text = AccruingTaxesQ3
        t_q4Taxes.Text = AccruingTaxesQ4

        t_Q1RefundCash.Text = TotalRefundsQ1
        t_Q2RefundCash.Text = TotalRefundsQ2
        t_Q3RefundCash.Text = TotalRefundsQ3
        t_Q4RefundCash.Text = TotalRefundsQ4

        'calc totals
        'calc total cash
        GetTotal = t_q1Cash.Text
        GetTotal = GetTotal + t_q2Cash.Text
        GetTotal = GetTotal + t_q3Cash.Text
        GetTotal = GetTotal + t_q4Cash.Text
        t_totalCash.Text = GetTotal

        'calc total taxes
        GetTotal = t_q1Taxes.Text
        GetTotal = GetTotal + t_q2Taxes.Text
        GetTotal = GetTotal + t_q3Taxes.Text
        GetTotal = GetTotal + t_q4Taxes.Text
        t_TotalTaxes.Text = GetTotal

        'calc total refunds
        GetTotal = t_Q1RefundCash.Text
        GetTotal = GetTotal + t_Q2RefundCash.Text
        GetTotal = GetTotal + t_Q3RefundCash.Text
        GetTotal = GetTotal + t_Q4RefundCash.Text
        t_TotalRefunds.Text = GetTotal

        'calc total sales quarterly
        GetTotal = t_q1Cash.Text
        ' Quarterly sales are cash minus refunds: 1000 in cash and 150 in refunds give 850.
        GetTotal = GetTotal - t_Q1RefundCash.Text
        t_q1Total.Text = GetTotal

        GetTotal = t_q2Cash.Text
        GetTotal = GetTotal - t_Q2RefundCash.Text
        t_q2Total.Text = GetTotal

        GetTotal = t_q3Cash.Text
        GetTotal = GetTotal - t_Q3RefundCash.Text
        t_q3Total.Text = GetTotal

        GetTotal = t_q4Cash.Text
        GetTotal = GetTotal - t_Q4RefundCash.Text
        t_q4Total.Text = GetTotal

        ' t_TotalSales set here is overwritten further down by total cash minus total refunds. The
        ' two results are equal, since each quarterly total is already cash minus refunds.
        GetTotal = t_q1Total.Text
        GetTotal = GetTotal + t_q2Total.Text
        GetTotal = GetTotal + t_q3Total.Text
        GetTotal = GetTotal + t_q4Total.Text
        t_TotalSales.Text = GetTotal

        'calc total add expenses by quarter
        If SaveInvExp = True Then
            ' With SaveInvExp True, the quarter's stored inventory expenses are added to its
            ' listed expenses, so 200 listed plus 50 inventory gives 250. Otherwise only the
            ' listed expenses count.
            t_q1_AddExp.Text = Q1Expense + Q1InvExpenses
            t_q2_AddExp.Text = Q2Expense + Q2InvExpenses
            t_q3_AddExp.Text = Q3Expense + Q3InvExpenses
            t_q4_AddExp.Text = Q4Expense + Q4InvExpenses
        Else
            t_q1_AddExp.Text = Q1Expense
            t_q2_AddExp.Text = Q2Expense
            t_q3_AddExp.Text = Q3Expense
            t_q4_AddExp.Text = Q4Expense
        End If

        'calc total add expenses
        GetTotal = t_q1_AddExp.Text
        GetTotal = GetTotal + t_q2_AddExp.Text
        GetTotal = GetTotal + t_q3_AddExp.Text
        GetTotal = GetTotal + t_q4_AddExp.Text
        t_tot_AddExp.Text = GetTotal

        'calc total profit
        GetTotal = t_q1Total.Text
        ' Quarterly profit is net sales minus that quarter's expenses: 850 - 250 = 600.
        GetTotal = GetTotal - t_q1_AddExp.Text
        t_q1_profits.Text = GetTotal

        GetTotal = t_q2Total.Text
        GetTotal = GetTotal - t_q2_AddExp.Text
        t_q2_profits.Text = GetTotal

        GetTotal = t_q3Total.Text
        GetTotal = GetTotal - t_q3_AddExp.Text
        t_q3_profits.Text = GetTotal

        GetTotal = t_q4Total.Text
        GetTotal = GetTotal - t_q4_AddExp.Text
        t_q4_profits.Text = GetTotal

        ' The yearly profit is the sum of the four quarterly profit boxes, read back before they
        ' are formatted.
        GetTotal = t_q1_profits.Text
        GetTotal = GetTotal + t_q2_profits.Text
        GetTotal = GetTotal + t_q3_profits.Text
        GetTotal = GetTotal + t_q4_profits.Text
        t_TotalProfits.Text = GetTotal

        'Calc total sales minus taxes expenses
        GetTotal = t_totalCash.Text
        ' Yearly sales recomputed from the yearly boxes; this gives the same figure as the sum of
        ' the quarterly totals.
        GetTotal = GetTotal - t_TotalRefunds.Text
        t_TotalSales.Text = GetTotal

        'Format all the numbers and factor in the dolllar sign
        t_q1Cash.Text = FormatCurrency(t_q1Cash.Text)
        ' Formatting comes last because every computation above reads these boxes as plain
        ' numbers. The add and remove handlers later read the formatted text back into GetTotal.
        t_q2Cash.Text = FormatCurrency(t_q2Cash.Text)
        t_q3Cash.Text = FormatCurrency(t_q3Cash.Text)
        t_q4Cash.Text = FormatCurrency(t_q4Cash.Text)
        t_q1Taxes.Text = FormatCurrency(t_q1Taxes.Text)
        t_q2Taxes.Text = FormatCurrency(t_q2Taxes.Text)
        t_q3Taxes.Text = FormatCurrency(t_q3Taxes.Text)
        t_q4Taxes.Text = FormatCurrency(t_q4Taxes.Text)
        t_Q1RefundCash.Text = FormatCurrency(t_Q1RefundCash.Text)
        t_Q2RefundCash.Text = FormatCurrency(t_Q2RefundCash.Text)
        t_Q3RefundCash.Text = FormatCurrency(t_Q3RefundCash.Text)
        t_Q4RefundCash.Text = FormatCurrency(t_Q4RefundCash.Text)
        t_TotalRefunds.Text = FormatCurrency(t_TotalRefunds.Text)
        t_totalCash.Text = FormatCurrency(t_totalCash.Text)
        t_TotalTaxes.Text = FormatCurrency(t_TotalTaxes.Text)
        t_q1Total.Text = FormatCurrency(t_q1Total.Text)
        t_q2Total.Text = FormatCurrency(t_q2Total.Text)
        t_q3Total.Text = FormatCurrency(t_q3Total.Text)
        t_q4Total.Text = FormatCurrency(t_q4Total.Text)
        t_TotalSales.Text = FormatCurrency(t_TotalSales.Text)
        t_q1_AddExp.Text = FormatCurrency(t_q1_AddExp.Text)
        t_q2_AddExp.Text = FormatCurrency(t_q2_AddExp.Text)
        t_q3_AddExp.Text = FormatCurrency(t_q3_AddExp.Text)
        t_q4_AddExp.Text = FormatCurrency(t_q4_AddExp.Text)
        t_tot_AddExp.Text = FormatCurrency(t_tot_AddExp.Text)
        t_q1_profits.Text = FormatCurrency(t_q1_profits.Text)
        t_q2_profits.Text = FormatCurrency(t_q2_profits.Text)
        t_q3_profits.Text = FormatCurrency(t_q3_profits.Text)
        t_q4_profits.Text = FormatCurrency(t_q4_profits.Text)
        t_TotalProfits.Text = FormatCurrency(t_TotalProfits.Text)
        t_AllCash.Text = FormatCurrency(t_AllCash.Text)
        t_AllTaxes.Text = FormatCurrency(t_AllTaxes.Text)

    End Sub


    Private Sub b_graphs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_graphs.Click

        MsgBox("We will add this feature in a later version. Please check back for the next version.")

    End Sub

    ''' <summary>
    ''' Deletes the selected expense of the checked quarter by lowering the count and shifting every
    ''' later record back one slot. It then rebuilds both lists and recomputes that quarter's
    ''' expense and profit boxes and the yearly totals.
    ''' </summary>
    Private Sub b_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_remove.Click

        ' A selection in l_expense is required, but the slot itself comes from ListBox1's
        ' selection, which l_expense_SelectedIndexChanged sets.
        If l_expense.SelectedIndex = -1 Then Exit Sub

        response = MsgBox("Are you sure you want to remove the selected expense?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Remove selected?")
        If response = vbNo Then Exit Sub

        Dim quarter As Integer
        Dim temp2 As Decimal

        ' vloc becomes the checked quarter's first record (its count position + 10), so the count
        ' is read and written at vloc - 10.
        If r_q1.Checked Then
            quarter = 1
            vloc = 320
        End If

        If r_q2.Checked Then
            quarter = 2
            vloc = 2330
        End If

        If r_q3.Checked Then
            quarter = 3
            vloc = 4340
        End If

        If r_q4.Checked Then
            quarter = 4
            vloc = 6350
        End If

        'get expenses
        FileGet(6, Expenses, vloc - 10) 'get # expenses 
        ' The count is lowered before the shift so that the loop below stops at the new last slot.
        Expenses = Expenses - 1 'remove 1
        FilePut(6, Expenses, vloc - 10) 'save new expense # data to disk

        ' Slot of the selected record at 40 bytes per record: Q1 index 2 is at 320 + 80 = 400.
        vloc = vloc + (ListBox1.SelectedIndex * 40)

        temp1 = ListBox1.SelectedIndex
        FilePut(6, "                    ", vloc, False) 'delete expense from disk

        ' Each pass copies record temp1 + 1 into slot temp1. Removing index 0 of 3 in Q1: the
        ' count becomes 2, pass one moves 360/380 to 320/340, pass two moves 400/420 to 360/380,
        ' then temp1 = 2 ends it. Removing the last record runs no passes.
        Do Until temp1 = Expenses

            ExpenseDescription = "                    "
            vloc = vloc + 40
            FileGet(6, ExpenseDescription, vloc, False) 'get next expense description
            vloc = vloc + 20
            FileGet(6, temp5, vloc) 'get next expense dollar
            temp1 = temp1 + 1 'go to next expense
            ' After the steps of +40 and +20, going back 60 lands on the slot being filled: 320 +
            ' 40 + 20 - 60 = 320.
            vloc = vloc - 60 'off set to write to disk
            ' Writing 20 spaces first means a shorter description leaves none of the longer one's
            ' characters behind.
            FilePut(6, "                    ", vloc, False) 'write the old data to disk
            FilePut(6, ExpenseDescription, vloc, False)
            vloc = vloc + 20
            FilePut(6, temp5, vloc)
            vloc = vloc + 20

        Loop

        'now show the new expenses
        ListBox1.Items.Clear()
        l_expense.Items.Clear()

        ' Back to the checked quarter's count position, to rebuild both lists and sum the
        ' remaining amounts into temp2.
        If r_q1.Checked Then
            vloc = 310
        End If

        If r_q2.Checked Then
            vloc = 2320
        End If

        If r_q3.Checked Then
            vloc = 4330
        End If

        If r_q4.Checked Then
            vloc = 6340
        End If

        FileGet(6, Expenses, vloc)

        vloc = vloc + 10

        temp1 = 0
        temp5 = 0
        temp2 = 0

        Do Until temp1 = Expenses

            ExpenseDescription = "                    "
            FileGet(6, ExpenseDescription, vloc, False)
            ListBox1.Items.Add(ExpenseDescription.Trim)
            l_expense.Items.Add(ExpenseDescription.Trim)
            FileGet(6, temp5, vloc + 20)
            temp2 = temp2 + temp5
            vloc = vloc + 40
            temp1 = temp1 + 1

        Loop

        ' quarter is recomputed from the calendar, but the boxes below are chosen by the checked
        ' radio button, not by quarter.
        quarter = (Month(Today) - 1) \ 3 + 1

        'calc total add expenses by quarter
        If r_q1.Checked Then
            If SaveInvExp = True Then
                t_q1_AddExp.Text = temp2 + Q1InvExpenses
            Else
                t_q1_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q1Total.Text
            GetTotal = GetTotal - t_q1_AddExp.Text
            t_q1_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q1_AddExp.Text = FormatCurrency(t_q1_AddExp.Text)
            t_q1_profits.Text = FormatCurrency(t_q1_profits.Text)
        End If

        If r_q2.Checked Then
            If SaveInvExp = True Then
                t_q2_AddExp.Text = temp2 + Q2InvExpenses
            Else
                t_q2_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q2Total.Text
            GetTotal = GetTotal - t_q2_AddExp.Text
            t_q2_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q2_AddExp.Text = FormatCurrency(t_q2_AddExp.Text)
            t_q2_profits.Text = FormatCurrency(t_q2_profits.Text)
        End If

        If r_q3.Checked Then
            If SaveInvExp = True Then
                t_q3_AddExp.Text = temp2 + Q3InvExpenses
            Else
                t_q3_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q3Total.Text
            GetTotal = GetTotal - t_q3_AddExp.Text
            t_q3_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q3_AddExp.Text = FormatCurrency(t_q3_AddExp.Text)
            t_q3_profits.Text = FormatCurrency(t_q3_profits.Text)
        End If

        If r_q4.Checked Then
            If SaveInvExp = True Then
                t_q4_AddExp.Text = temp2 + Q4InvExpenses
            Else
                t_q4_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q4Total.Text
            GetTotal = GetTotal - t_q4_AddExp.Text
            t_q4_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q4_AddExp.Text = FormatCurrency(t_q4_AddExp.Text)
            t_q4_profits.Text = FormatCurrency(t_q4_profits.Text)
        End If


        'calc total
        GetTotal = t_q1_AddExp.Text
        GetTotal = GetTotal + t_q2_AddExp.Text
        GetTotal = GetTotal + t_q3_AddExp.Text
        GetTotal = GetTotal + t_q4_AddExp.Text
        t_tot_AddExp.Text = GetTotal
        t_tot_AddExp.Text = FormatCurrency(t_tot_AddExp.Text)

        'Calc total sales minus taxes expenses
        GetTotal = t_totalCash.Text
        ' Yearly profit is total cash minus refunds minus all expenses: 4000 - 300 - 1200 = 2500,
        ' which matches the sum of the quarterly profit boxes.
        GetTotal = GetTotal - t_TotalRefunds.Text
        t_TotalSales.Text = GetTotal
        GetTotal = GetTotal - t_tot_AddExp.Text
        t_TotalProfits.Text = GetTotal

        'format data
        t_TotalProfits.Text = FormatCurrency(t_TotalProfits.Text)
        t_TotalSales.Text = FormatCurrency(t_TotalSales.Text)

        ' Reset edit mode and hide Edit, because the selected record no longer exists, and unlock
        ' the quarter choice that b_Edit_Click disabled.
        b_Edit.Enabled = True
        b_Edit.Visible = False
        r_q1.Enabled = True
        r_q2.Enabled = True
        r_q3.Enabled = True
        r_q4.Enabled = True
        t_AddExp.Text = ""
        t_ExpDesc.Text = ""

    End Sub

    Private Sub l_expense_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_expense.MouseMove

        StatusText.Text = "That list shows all the expenses for the current quarter"

    End Sub



    ''' <summary>
    ''' Loads the clicked expense into the amount and description boxes, then shows Edit and Remove.
    ''' </summary>
    Private Sub l_expense_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_expense.SelectedIndexChanged
        'if someone clicks on an expense find it and view it
        If l_expense.SelectedIndex = -1 Then Exit Sub

        Dim quarter As Integer
        Dim founditem As Integer

        If r_q1.Checked Then
            quarter = 1
        End If

        If r_q2.Checked Then
            quarter = 2
        End If

        If r_q3.Checked Then
            quarter = 3
        End If

        If r_q4.Checked Then
            quarter = 4
        End If

        searchstring = l_expense.Text

        ' FindStringExact matches the whole description, ignoring case, so a description that
        ' starts another one maps to its own slot. If nothing matches, ListBox1 keeps its previous
        ' selection.
        founditem = ListBox1.FindStringExact(searchstring) 'see if the search string is found in any items
        If Not (founditem = ListBox.NoMatches) Then
            ListBox1.SetSelected(founditem, True)
        End If

        ' Slot from the quarter and the ListBox1 index: 40 bytes per record, 2010 per quarter
        ' block, first record at 320. For Q3 index 2 that is 80 + 4020 + 320 = 4420, with the
        ' amount at 4440.
        vloc = (ListBox1.SelectedIndex * 40) + (2010 * (quarter - 1)) + 320

        ExpenseDescription = "                    " 'used for expense descriptions
        FileGet(6, ExpenseDescription, vloc, False) 'descrip
        vloc = vloc + 20 'go to dollar field section
        FileGet(6, temp5, vloc)
        t_AddExp.Text = temp5
        t_ExpDesc.Text = ExpenseDescription.Trim

        ' Both buttons appear only once a record is in the boxes. Edit still has to be clicked
        ' before OK will overwrite instead of add.
        b_Edit.Visible = True
        b_remove.Visible = True

    End Sub

    ''' <summary>
    ''' Saves the two boxes as a new expense or, in edit mode, over the selected one in the checked
    ''' quarter. It then rebuilds the lists and that quarter's figures the same way b_remove_Click
    ''' does, and leaves edit mode.
    ''' </summary>
    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click

        Dim highchecknum As Integer
        Dim quarter As Integer
        Dim expenseamount As Decimal
        Dim temp2 As Decimal

        ' Both an amount and a description are needed before anything is written.
        If t_AddExp.Text.Trim = "" Or t_ExpDesc.Text.Trim = "" Then
            MsgBox("Why did you click ok? You must enter an amount and describe the expense first.")
            Exit Sub
        End If

        If r_q1.Checked Then
            quarter = 1
            vloc = 320
        End If

        If r_q2.Checked Then
            quarter = 2
            vloc = 2330
        End If

        If r_q3.Checked Then
            quarter = 3
            vloc = 4340
        End If

        If r_q4.Checked Then
            quarter = 4
            vloc = 6350
        End If

        ' t_AddExp_LostFocus only warns and leaves the text as entered, so it is refused here.
        If Not IsNumeric(t_AddExp.Text) Then
            MsgBox("You must enter a numeric amount only for the expense.")
            Exit Sub
        End If
        ' The conversion comes only after IsNumeric has passed, so the text can become a Decimal
        ' here.
        expenseamount = t_AddExp.Text 'convert to number to allow adding to proper location on disk

        ' Edit mode: the slot at ListBox1's selection is overwritten and the count is left
        ' unchanged, so Q1 index 1 gets its description at 360 and amount at 380. The duplicate
        ' check below applies only to new expenses.
        If b_Edit.Enabled = False Then
            'we are only changing data associated with the expense here.
            'erase old data and then add new data
            vloc = vloc + (ListBox1.SelectedIndex * 40)
            FilePut(6, "                    ", vloc, False) 'erase descrip
            FilePut(6, t_ExpDesc.Text.Trim, vloc, False) 'descrip
            vloc = vloc + 20 'go to dollar field section
            FilePut(6, expenseamount, vloc) 'dollar
        Else
            'we are adding a new expense here. Saving will occur at the end of this sub
            'first see if expense already exists
            searchstring = t_ExpDesc.Text 'the default for searching turned out to be ok
            ' Duplicates are found by FindStringExact, so only the same description, ignoring case,
            ' is refused.
            highchecknum = ListBox1.FindStringExact(searchstring.Trim)
            If Not (highchecknum = ListBox.NoMatches) Then
                MsgBox("You are attempting to enter an expense that already exists. Please change the name or edit the existing expense.")
                Exit Sub
            End If
            'increase expense num
            FileGet(6, Expenses, vloc - 10) 'get # expenses 
            If Expenses = 50 Then
                MsgBox("This quarter already holds 50 expenses, all it has room for. Please edit or remove one first.")
                Exit Sub
            End If
            Expenses = Expenses + 1 'add 1
            FilePut(6, Expenses, vloc - 10) 'save new expense # data to disk
            ' Append after the last record. Example: Q2 with 3 records raises the count to 4, puts
            ' the slot at 2330 + 3 * 40 = 2450 and the amount at 2470. Each quarter has room for
            ' 50 slots (2000 bytes) before the next quarter's count, which is 2320 for Q1, so a
            ' full quarter takes no more.
            vloc = vloc + ((Expenses - 1) * 40)
            FilePut(6, "                    ", vloc, False) 'erase descrip
            FilePut(6, t_ExpDesc.Text.Trim, vloc, False) 'descrip
            vloc = vloc + 20 'go to dollar field section
            FilePut(6, expenseamount, vloc) 'dollar
        End If

        'now show the new expenses
        ListBox1.Items.Clear()
        l_expense.Items.Clear()
        ' Count position of the checked quarter: Q3 gives 2 * 2010 + 310 = 4330. quarter still
        ' comes from the radio buttons at this point and is reassigned from the calendar only
        ' after the rebuild.
        vloc = ((quarter - 1) * 2010) + 310

        FileGet(6, Expenses, vloc)

        vloc = vloc + 10

        temp1 = 0
        temp5 = 0
        temp2 = 0

        Do Until temp1 = Expenses

            ExpenseDescription = "                    "
            FileGet(6, ExpenseDescription, vloc, False)
            ' ListBox1 gets every counted slot, blanks included, so its indexes stay equal to slot
            ' numbers, while l_expense and the sum skip blank descriptions.
            ListBox1.Items.Add(ExpenseDescription.Trim)
            If Not (ExpenseDescription.Trim = "") Then
                l_expense.Items.Add(ExpenseDescription.Trim)
                FileGet(6, temp5, vloc + 20)
                temp2 = temp2 + temp5
            End If
            vloc = vloc + 40
            temp1 = temp1 + 1

        Loop

        quarter = (Month(Today) - 1) \ 3 + 1

        'ok we want to make a bolder statement here. If the user adds inventory expenses we
        'should not overlap that with other expenses but we'll assume that if the user specifies
        'SaveInvExp that they want to mix them with other reported expenses like electric, parts
        'phone bill etc.

        'calc total add expenses by quarter
        If r_q1.Checked Then
            If SaveInvExp = True Then
                t_q1_AddExp.Text = temp2 + Q1InvExpenses
            Else
                t_q1_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q1Total.Text
            GetTotal = GetTotal - t_q1_AddExp.Text
            t_q1_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q1_AddExp.Text = FormatCurrency(t_q1_AddExp.Text)
            t_q1_profits.Text = FormatCurrency(t_q1_profits.Text)
        End If

        If r_q2.Checked Then
            If SaveInvExp = True Then
                t_q2_AddExp.Text = temp2 + Q2InvExpenses
            Else
                t_q2_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q2Total.Text
            GetTotal = GetTotal - t_q2_AddExp.Text
            t_q2_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q2_AddExp.Text = FormatCurrency(t_q2_AddExp.Text)
            t_q2_profits.Text = FormatCurrency(t_q2_profits.Text)
        End If

        If r_q3.Checked Then
            If SaveInvExp = True Then
                t_q3_AddExp.Text = temp2 + Q3InvExpenses
            Else
                t_q3_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q3Total.Text
            GetTotal = GetTotal - t_q3_AddExp.Text
            t_q3_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q3_AddExp.Text = FormatCurrency(t_q3_AddExp.Text)
            t_q3_profits.Text = FormatCurrency(t_q3_profits.Text)
        End If

        If r_q4.Checked Then
            If SaveInvExp = True Then
                t_q4_AddExp.Text = temp2 + Q4InvExpenses
            Else
                t_q4_AddExp.Text = temp2
            End If
            'calc total profit
            GetTotal = t_q4Total.Text
            GetTotal = GetTotal - t_q4_AddExp.Text
            t_q4_profits.Text = GetTotal
            'Format all the numbers and factor in the dolllar sign
            t_q4_AddExp.Text = FormatCurrency(t_q4_AddExp.Text)
            t_q4_profits.Text = FormatCurrency(t_q4_profits.Text)
        End If

        'calc total
        GetTotal = t_q1_AddExp.Text
        GetTotal = GetTotal + t_q2_AddExp.Text
        GetTotal = GetTotal + t_q3_AddExp.Text
        GetTotal = GetTotal + t_q4_AddExp.Text
        t_tot_AddExp.Text = GetTotal
        t_tot_AddExp.Text = FormatCurrency(t_tot_AddExp.Text)

        'Calc total sales minus taxes expenses
        GetTotal = t_totalCash.Text
        GetTotal = GetTotal - t_TotalRefunds.Text
        t_TotalSales.Text = GetTotal
        GetTotal = GetTotal - t_tot_AddExp.Text
        t_TotalProfits.Text = GetTotal

        'format data
        t_TotalProfits.Text = FormatCurrency(t_TotalProfits.Text)
        t_TotalSales.Text = FormatCurrency(t_TotalSales.Text)

        ' Leaving edit mode: Edit is re-enabled and hidden until another expense is clicked, the
        ' radios are unlocked, and both boxes are cleared for the next entry.
        b_Edit.Enabled = True
        b_Edit.Visible = False

        r_q1.Enabled = True
        r_q2.Enabled = True
        r_q3.Enabled = True
        r_q4.Enabled = True

        t_AddExp.Text = ""
        t_ExpDesc.Text = ""

    End Sub

    Private Sub t_AddExp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_AddExp.LostFocus

        ' An empty box passes without a message, so focus can leave the field before anything is
        ' typed.
        If t_AddExp.Text.Trim = "" Then Exit Sub

        If Not IsNumeric(t_AddExp.Text) Then MsgBox("You must enter a numeric amount only for the expense.")

    End Sub

    Private Sub b_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Edit.Click

        ' b_ok_Click reads the disabled Edit button as the signal to overwrite instead of append.
        ' The quarter radios are locked so the target quarter cannot change before OK. With no
        ' expense selected (a quarter was picked since) there is no slot to overwrite.
        If l_expense.SelectedIndex = -1 Then Exit Sub
        b_Edit.Enabled = False

        r_q1.Enabled = False
        r_q2.Enabled = False
        r_q3.Enabled = False
        r_q4.Enabled = False

    End Sub

    ''' <summary>
    ''' One handler serves all four quarterly cash boxes through its Handles list; the other grouped
    ''' MouseMove handlers follow the same pattern.
    ''' </summary>
    Private Sub t_q1Cash_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_q1Cash.MouseMove, t_q2Cash.MouseMove, t_q3Cash.MouseMove, t_q4Cash.MouseMove

        StatusText.Text = "That box indicates total quarterly cash and tax revenue."

    End Sub

    Private Sub t_totalCash_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_totalCash.MouseMove

        StatusText.Text = "That box indicates total yearly cash and tax revenue."

    End Sub

    Private Sub t_totalCash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_totalCash.TextChanged

    End Sub

    Private Sub t_q1Taxes_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_q1Taxes.MouseMove, t_q2Taxes.MouseMove, t_q3Taxes.MouseMove, t_q4Taxes.MouseMove

        StatusText.Text = "That box indicates total quarterly taxes collected for sales."

    End Sub

    Private Sub t_TotalTaxes_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_TotalTaxes.MouseMove

        StatusText.Text = "That box indicates total yearly taxes collected for sales."

    End Sub

    Private Sub t_TotalTaxes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_TotalTaxes.TextChanged

    End Sub

    Private Sub t_q3Cash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_q3Cash.TextChanged

    End Sub

    Private Sub t_Q1RefundCash_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_Q1RefundCash.MouseMove, t_Q2RefundCash.MouseMove, t_Q3RefundCash.MouseMove, t_Q4RefundCash.MouseMove

        StatusText.Text = "That box indicates quarterly refunded amounts. Refunds are given in accounts payable."

    End Sub

    Private Sub t_Q1RefundCash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_Q1RefundCash.TextChanged

    End Sub

    Private Sub t_TotalRefunds_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_TotalRefunds.MouseMove

        StatusText.Text = "That box indicates yearly refunded amounts. Refunds are given in accounts payable."

    End Sub

    Private Sub t_TotalRefunds_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_TotalRefunds.TextChanged

    End Sub

    Private Sub t_q1Total_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_q1Total.MouseMove, t_q2Total.MouseMove, t_q3Total.MouseMove, t_q4Total.MouseMove

        StatusText.Text = "That box indicates quarterly amount sold minus any refunds."

    End Sub

    Private Sub t_TotalSales_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_TotalSales.MouseMove

        StatusText.Text = "That box indicates yearly amount sold minus yearly refunds."

    End Sub

    Private Sub t_TotalSales_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_TotalSales.TextChanged

    End Sub

    Private Sub t_q1_AddExp_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_q1_AddExp.MouseMove, t_q2_AddExp.MouseMove, t_q3_AddExp.MouseMove, t_q4_AddExp.MouseMove

        ' The hint follows SaveInvExp, the same setting that decides whether inventory expenses
        ' are in these boxes.
        If SaveInvExp = True Then
            StatusText.Text = "That box indicates all defined quarterly expenses including sold inventory expenses."
        Else
            StatusText.Text = "That box indicates all definded quarterly expenses."
        End If


    End Sub

    Private Sub t_q1_AddExp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_q1_AddExp.TextChanged

    End Sub

    Private Sub t_tot_AddExp_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_tot_AddExp.MouseMove

        If SaveInvExp = True Then
            StatusText.Text = "That box indicates all defined yearly expenses including sold inventory expenses."
        Else
            StatusText.Text = "That box indicates all definded yearly expenses."
        End If

    End Sub

    Private Sub t_tot_AddExp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_tot_AddExp.TextChanged

    End Sub

    Private Sub t_q1_profits_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_q1_profits.MouseMove, t_q2_profits.MouseMove, t_q3_profits.MouseMove, t_q4_profits.MouseMove

        StatusText.Text = "That box indicates all quarterly profits after all expenses."

    End Sub

    Private Sub t_q1_profits_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_q1_profits.TextChanged

    End Sub

    Private Sub t_TotalProfits_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_TotalProfits.MouseMove

        StatusText.Text = "That box indicates all yearly profits after all expenses."

    End Sub

    Private Sub t_TotalProfits_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_TotalProfits.TextChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove, Label2.MouseMove, Label3.MouseMove, Label4.MouseMove

        StatusText.Text = "Those labels indicate the quarters of the year. The current quarter is blue."

    End Sub

    Private Sub r_q1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r_q1.MouseMove, r_q2.MouseMove, r_q3.MouseMove, r_q4.MouseMove

        StatusText.Text = "That is where you set the quarter for the expense you'd like to add."

    End Sub

    Private Sub t_AddExp_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_AddExp.MouseMove

        StatusText.Text = "Enter a numeric amount for your expense there #.##"

    End Sub

    Private Sub t_AddExp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_AddExp.TextChanged

    End Sub

    Private Sub t_ExpDesc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_ExpDesc.MouseMove

        StatusText.Text = "Briefly describe your expense in that box."

    End Sub

    Private Sub t_ExpDesc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_ExpDesc.TextChanged

    End Sub

    Private Sub b_ok_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_ok.MouseMove

        StatusText.Text = "That button saves the data you've entered as an expense."

    End Sub

    Private Sub b_Edit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_Edit.MouseMove

        StatusText.Text = "Click that button to edit a stored expense and then ok to save."

    End Sub

    Private Sub b_remove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_remove.MouseMove

        StatusText.Text = "Click that button to remove the selected expense."

    End Sub

    Private Sub t_AllCash_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_AllCash.MouseMove

        StatusText.Text = "That box indicates all money collected for all years including taxes, prior to any refunds or expenses."

    End Sub

    Private Sub t_AllCash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_AllCash.TextChanged

    End Sub

    Private Sub t_AllTaxes_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_AllTaxes.MouseMove

        StatusText.Text = "That box indicates all taxes collected for all years, prior to any refunds or expenses."

    End Sub

    Private Sub t_AllTaxes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_AllTaxes.TextChanged

    End Sub

    Private Sub b_exit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_exit.MouseMove

        StatusText.Text = "Do we need to tell you what that button does?"

    End Sub

    Private Sub b_graphs_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_graphs.MouseMove

        StatusText.Text = "We may design a graphs screen for the next version but aren't sure..."

    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

    Private Sub Label12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label12.MouseMove

        StatusText.Text = "This message conveniently tells you how many clients you have and the total they owe you."

    End Sub

    Private Sub BusinessRevenue_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        StatusText.Text = "AutoInvoice Accountant V. 3 Revenue System"

    End Sub

    ''' <summary>
    ''' Reloads both lists with Q1's descriptions. The count is at 310, and each pass steps 10 and
    ''' then 30, so descriptions are read at 320, 360, 400 and so on. Amounts, totals and the edit
    ''' boxes are left alone.
    ''' </summary>
    Private Sub r_q1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_q1.Click

        'shows the first quarter expenses and allows you to add expenses
        If r_q1.Checked = True Then
            'select the correct expenses
            ListBox1.Items.Clear()
            l_expense.Items.Clear()

            temp1 = 0
            vloc = 310

            FileGet(6, Expenses, vloc)

            Do Until temp1 = Expenses
                ExpenseDescription = "                    "
                vloc = vloc + 10
                FileGet(6, ExpenseDescription, vloc, False)
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
                temp1 = temp1 + 1
                vloc = vloc + 30
            Loop

        End If

    End Sub

    ''' <summary>
    ''' Same as the Q1 reload, with the count at 2320 and descriptions from 2330 in steps of 40.
    ''' </summary>
    Private Sub r_q2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_q2.Click

        'shows the second quarter expenses and allows you to add expenses
        If r_q2.Checked = True Then
            'select the correct expenses
            ListBox1.Items.Clear()
            l_expense.Items.Clear()

            temp1 = 0
            vloc = 2320

            FileGet(6, Expenses, vloc)

            Do Until temp1 = Expenses
                ExpenseDescription = "                    "
                vloc = vloc + 10
                FileGet(6, ExpenseDescription, vloc, False)
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
                temp1 = temp1 + 1
                vloc = vloc + 30
            Loop

        End If

    End Sub


    ''' <summary>
    ''' Reloads the lists for Q3: count at 4330, descriptions from 4340 in steps of 40.
    ''' </summary>
    Private Sub r_q3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_q3.Click

        If r_q3.Checked = True Then
            'select the correct expenses
            ListBox1.Items.Clear()
            l_expense.Items.Clear()

            temp1 = 0
            vloc = 4330

            FileGet(6, Expenses, vloc)

            Do Until temp1 = Expenses
                ExpenseDescription = "                    "
                vloc = vloc + 10
                FileGet(6, ExpenseDescription, vloc, False)
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
                temp1 = temp1 + 1
                vloc = vloc + 30
            Loop

        End If

    End Sub
    ''' <summary>
    ''' Reloads the lists for Q4: count at 6340, descriptions from 6350 in steps of 40.
    ''' </summary>
    Private Sub r_q4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles r_q4.Click

        If r_q4.Checked = True Then
            'select the correct expenses
            ListBox1.Items.Clear()
            l_expense.Items.Clear()

            temp1 = 0
            vloc = 6340

            FileGet(6, Expenses, vloc)

            Do Until temp1 = Expenses
                ExpenseDescription = "                    "
                vloc = vloc + 10
                FileGet(6, ExpenseDescription, vloc, False)
                ListBox1.Items.Add(ExpenseDescription.Trim)
                l_expense.Items.Add(ExpenseDescription.Trim)
                temp1 = temp1 + 1
                vloc = vloc + 30
            Loop

        End If

    End Sub

    Private Sub r_q1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_q1.CheckedChanged

    End Sub

    Private Sub r_q2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_q2.CheckedChanged

    End Sub

    Private Sub r_q3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_q3.CheckedChanged

    End Sub

    Private Sub r_q4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_q4.CheckedChanged

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

End Class
