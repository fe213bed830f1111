''' <summary>
''' Runs a Windows form for recording client payments, refunds, status codes and remarks against
''' fixed-size client records in the binary file opened as channel 2. Each client occupies a
''' 1000-byte block whose number matches its index in the hidden ListBox1. Selecting a name in
''' l_company locates that block and shows a summary. Payment and refund handlers first call
''' read_save_file to load the full history into shared globals, shift in the new entry, then write
''' back with save_payment or save_refund. Refunds also add to quarterly totals in channel 6. Most
''' handlers share the globals vloc, cmoney, clstatus and clmisc, so each one sets vloc itself
''' before any file access.
''' </summary>
Public Class accounts_payable
    ''' <summary>
    ''' Loads every history field of the selected record into the globals, reading upward from block
    ''' offset 170. For record 2 the base is 2000, so status is read at 2170, the remarks at 2900
    ''' and the balance at 2980.
    ''' </summary>
    Public Sub read_save_file()

        ' Each description string is reset to 50 spaces before reading so it fills a 50-character
        ' slot, matching the 50-byte steps between description fields below.
        clpmtd5 = "                                                  "
        clpmtd4 = "                                                  "
        clpmtd3 = "                                                  "
        clpmtd2 = "                                                  "
        clpmtd1 = "                                                  "
        clrefd5 = "                                                  "
        clrefd4 = "                                                  "
        clrefd3 = "                                                  "
        clrefd2 = "                                                  "
        clrefd1 = "                                                  "

        ' Block layout: status at +170, clrev at +190, payment dates +200 to +240, amounts +250 to
        ' +290, payment notes +300 to +500, refund dates +550 to +590, amounts +600 to +640,
        ' refund notes +650 to +850, remarks +900 and balance +980. The numbered fields run oldest
        ' (5) to newest (1).
        vloc = (ListBox1.SelectedIndex * 1000) + 170
        FileGet(2, clstatus, vloc)
        vloc = vloc + 20
        FileGet(2, clrev, vloc)
        vloc = vloc + 10
        FileGet(2, clpmt5, vloc)
        vloc = vloc + 10
        FileGet(2, clpmt4, vloc)
        vloc = vloc + 10
        FileGet(2, clpmt3, vloc)
        vloc = vloc + 10
        FileGet(2, clpmt2, vloc)
        vloc = vloc + 10
        FileGet(2, clpmt1, vloc)
        vloc = vloc + 10
        FileGet(2, clapmt5, vloc)
        vloc = vloc + 10
        FileGet(2, clapmt4, vloc)
        vloc = vloc + 10
        FileGet(2, clapmt3, vloc)
        vloc = vloc + 10
        FileGet(2, clapmt2, vloc)
        vloc = vloc + 10
        FileGet(2, clapmt1, vloc)
        vloc = vloc + 10
        ' The 50-byte note slots start at +300, right after the five 10-byte payment amounts.
        FileGet(2, clpmtd5, vloc, False)
        vloc = vloc + 50
        FileGet(2, clpmtd4, vloc, False)
        vloc = vloc + 50
        FileGet(2, clpmtd3, vloc, False)
        vloc = vloc + 50
        FileGet(2, clpmtd2, vloc, False)
        vloc = vloc + 50
        FileGet(2, clpmtd1, vloc, False)
        vloc = vloc + 50
        FileGet(2, clref5, vloc)
        vloc = vloc + 10
        FileGet(2, clref4, vloc)
        vloc = vloc + 10
        FileGet(2, clref3, vloc)
        vloc = vloc + 10
        FileGet(2, clref2, vloc)
        vloc = vloc + 10
        FileGet(2, clref1, vloc)
        vloc = vloc + 10
        FileGet(2, claref5, vloc)
        vloc = vloc + 10
        FileGet(2, claref4, vloc)
        vloc = vloc + 10
        FileGet(2, claref3, vloc)
        vloc = vloc + 10
        FileGet(2, claref2, vloc)
        vloc = vloc + 10
        FileGet(2, claref1, vloc)
        vloc = vloc + 10
        FileGet(2, clrefd5, vloc, False)
        vloc = vloc + 50
        FileGet(2, clrefd4, vloc, False)
        vloc = vloc + 50
        FileGet(2, clrefd3, vloc, False)
        vloc = vloc + 50
        FileGet(2, clrefd2, vloc, False)
        vloc = vloc + 50
        FileGet(2, clrefd1, vloc, False)
        vloc = vloc + 50
        ' The remarks occupy 80 bytes at +900, so the balance that follows sits at +980.
        FileGet(2, clmisc, vloc, False)
        vloc = vloc + 80
        FileGet(2, cmoney, vloc)

    End Sub
    ''' <summary>
    ''' Writes back the payment half of the record plus clrev, remarks and balance, starting at +190
    ''' so the status at +170 is left unchanged. The refund region from +550 to +899 is not written,
    ''' so read_save_file must have loaded the globals for this same record beforehand.
    ''' </summary>
    Public Sub save_payment()

        vloc = (ListBox1.SelectedIndex * 1000) + 190
        FilePut(2, clrev, vloc)
        vloc = vloc + 10
        FilePut(2, clpmt5, vloc)
        vloc = vloc + 10
        FilePut(2, clpmt4, vloc)
        vloc = vloc + 10
        FilePut(2, clpmt3, vloc)
        vloc = vloc + 10
        FilePut(2, clpmt2, vloc)
        vloc = vloc + 10
        FilePut(2, clpmt1, vloc)
        vloc = vloc + 10
        FilePut(2, clapmt5, vloc)
        vloc = vloc + 10
        FilePut(2, clapmt4, vloc)
        vloc = vloc + 10
        FilePut(2, clapmt3, vloc)
        vloc = vloc + 10
        FilePut(2, clapmt2, vloc)
        vloc = vloc + 10
        FilePut(2, clapmt1, vloc)
        vloc = vloc + 10
        ' Each slot is overwritten with 50 spaces before the note is written at the same position,
        ' so a shorter new note leaves no tail of the older text.
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clpmtd5, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clpmtd4, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clpmtd3, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clpmtd2, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clpmtd1, vloc, False)
        ' The jump of 400 moves from the last note slot at +500 past the refund region to the
        ' remarks at +900.
        vloc = vloc + 400
        FilePut(2, "                                                                                ", vloc, False)
        FilePut(2, clmisc, vloc, False)
        vloc = vloc + 80
        FilePut(2, cmoney, vloc)

    End Sub
    ''' <summary>
    ''' Mirrors save_payment for the refund half. It writes clrev at +190, then the refund dates,
    ''' amounts and notes, remarks and balance, and leaves the status and payment fields untouched.
    ''' </summary>
    Public Sub save_refund()

        vloc = (ListBox1.SelectedIndex * 1000) + 190
        FilePut(2, clrev, vloc)
        ' The jump of 360 moves from +190 past the payment region to the first refund date at
        ' +550.
        vloc = vloc + 360
        FilePut(2, clref5, vloc)
        vloc = vloc + 10
        FilePut(2, clref4, vloc)
        vloc = vloc + 10
        FilePut(2, clref3, vloc)
        vloc = vloc + 10
        FilePut(2, clref2, vloc)
        vloc = vloc + 10
        FilePut(2, clref1, vloc)
        vloc = vloc + 10
        FilePut(2, claref5, vloc)
        vloc = vloc + 10
        FilePut(2, claref4, vloc)
        vloc = vloc + 10
        FilePut(2, claref3, vloc)
        vloc = vloc + 10
        FilePut(2, claref2, vloc)
        vloc = vloc + 10
        FilePut(2, claref1, vloc)
        vloc = vloc + 10
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clrefd5, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clrefd4, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clrefd3, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clrefd2, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                  ", vloc, False)
        FilePut(2, clrefd1, vloc, False)
        vloc = vloc + 50
        FilePut(2, "                                                                                ", vloc, False)
        FilePut(2, clmisc, vloc, False)
        vloc = vloc + 80
        FilePut(2, cmoney, vloc)

    End Sub
    ''' <summary>
    ''' Resets the selection and every summary and input control, and turns all four status labels
    ''' black.
    ''' </summary>
    Public Sub clear_fields()

        ' When this changes the selection, l_company_SelectedIndexChanged fires and calls
        ' clear_fields again. That second call finds the index already at -1, so it raises no
        ' further event.
        l_company.SelectedIndex = -1
        ListBox1.SelectedIndex = -1
        l_client_last_pmnt.Text = ""
        l_client_name.Text = ""
        l_client_owes.Text = ""
        t_misc_info.Text = ""
        t_pmt.Text = ""
        t_pmt_details.Text = ""
        t_clnt_refund.Text = ""
        t_refund_dtls.Text = ""
        l_st_good.ForeColor = Color.Black
        l_st_fair.ForeColor = Color.Black
        l_st_poor.ForeColor = Color.Black
        l_st_flagged.ForeColor = Color.Black


    End Sub
    ''' <summary>
    ''' Clicking the search box wipes the form and the search text. The emptied text also triggers
    ''' TextChanged, which clears again.
    ''' </summary>
    Private Sub t_comp_name_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_comp_name.Click
        clear_fields()
        t_comp_name.Text = ""
    End Sub
    Private Sub t_comp_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_comp_name.MouseMove

        Info.Text = "Type here to begin searching stored clients."

    End Sub
    ''' <summary>
    ''' Acts as an incremental search: each keystroke selects the first client name that begins with
    ''' the typed text.
    ''' </summary>
    Private Sub t_comp_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_comp_name.TextChanged

        If t_comp_name.Text = "" Then
            clear_fields()
            Exit Sub
        End If

        searchstring = t_comp_name.Text
        ' FindString matches on a case-insensitive prefix and returns -1 when no item starts with
        ' the text.
        Dim Xpos1 As Integer = l_company.FindString(searchstring)

        If Xpos1 <> -1 Then
            l_company.SetSelected(Xpos1, True)

        Else
            ' Dropping the selection raises SelectedIndexChanged, which clears the summary fields.
            l_company.SelectedIndex = -1
        End If

    End Sub
    Private Sub l_company_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_company.MouseMove

        Info.Text = "Click the client's name to modify their info."

    End Sub
    ''' <summary>
    ''' Shows the summary of the chosen client. The name list skips blank records, so its index
    ''' cannot be used as a record number, and the matching block is found through ListBox1 instead.
    ''' </summary>
    Private Sub l_company_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_company.SelectedIndexChanged

        If l_company.SelectedIndex = -1 Then
            clear_fields()
            Exit Sub
        End If
        l_st_good.ForeColor = Color.Black
        l_st_fair.ForeColor = Color.Black
        l_st_poor.ForeColor = Color.Black
        l_st_flagged.ForeColor = Color.Black
        ' ListBox1 holds every record's name in block order, blanks included. Scanning it from 0
        ' for the same text yields the record number.
        ListBox1.SelectedIndex = 0

        Do Until l_company.Text = ListBox1.Text
            ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
        Loop

        ' Reads only the fields the summary needs: name at +10, email at +130, status at +170,
        ' latest payment date at +240, remarks at +900 and balance at +980.
        vloc = (ListBox1.SelectedIndex * 1000) + 10
        ' The strings are padded to their slot widths (30, 40 and 80) before reading, so each read
        ' fills the full slot.
        clname = "                              "
        clemail = "                                        "
        clmisc = "                                                                                "

        FileGet(2, clname, vloc, False)
        vloc = vloc + 120
        FileGet(2, clemail, vloc, False)
        vloc = vloc + 40
        FileGet(2, clstatus, vloc)
        vloc = vloc + 70
        FileGet(2, clpmt1, vloc)
        vloc = vloc + 660
        FileGet(2, clmisc, vloc, False)
        vloc = vloc + 80
        FileGet(2, cmoney, vloc)

        l_client_name.Text = "Client name: " & clname

        ' Status codes are 1 good, 2 fair, 3 poor and 4 flagged. The current one is shown in
        ' crimson.
        If clstatus = 1 Then
            l_st_good.ForeColor = Color.Crimson
        End If

        If clstatus = 2 Then
            l_st_fair.ForeColor = Color.Crimson
        End If

        If clstatus = 3 Then
            l_st_poor.ForeColor = Color.Crimson
        End If

        If clstatus = 4 Then
            l_st_flagged.ForeColor = Color.Crimson
        End If

        t_misc_info.Text = clmisc.Trim

        ' 12/30/1899 is the value a zero-valued date slot reads as, so here it means no payment
        ' has been stored.
        If clpmt1 = "12/30/1899" Then
            l_client_last_pmnt.Text = "This client has never made a payment."
        Else
            l_client_last_pmnt.Text = "This client has last made a payment on: " & clpmt1
        End If

        cmoney = FormatCurrency(cmoney, -1)

        ' A negative balance means the client is owed money. Subtracting cmoney twice negates it,
        ' so for example -25 becomes 25 before it is shown as credit.
        If cmoney < 0 Then
            cmoney = cmoney - cmoney - cmoney
            l_client_owes.Text = "This client has $" & cmoney & " in credit."
            Exit Sub
        End If

        If cmoney > 0 Then
            l_client_owes.Text = "This client currently owes: $" & cmoney
            Exit Sub
        End If

        If cmoney = 0 Then
            l_client_owes.Text = "This client is paid in full."
            Exit Sub
        End If

    End Sub
    Private Sub l_client_last_pmnt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_client_last_pmnt.MouseMove

        Info.Text = "This simply indicates the last payment this client has made."

    End Sub
    ''' <summary>
    ''' Hover hint for the status section heading.
    ''' </summary>
    Private Sub Label12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label12.MouseMove

        Info.Text = "Click the buttons below to override programs assesment of clients to change their status code."

    End Sub
    ''' <summary>
    ''' Changes the status to good. It requires a selected client, an administrator login, a status
    ''' different from the current one and a Yes on the prompt, and it writes only the status field
    ''' at +170.
    ''' </summary>
    Private Sub b_st_good_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_st_good.Click

        If l_company.SelectedIndex = -1 Then
            Exit Sub
        End If

        If admin = False Then
            MsgBox("Only an administrator may change a client's status. You are not logged in as an administrator")
            Exit Sub
        End If

        ' clstatus still holds the value loaded when the client was selected, so repeating the
        ' current status ends the handler without a prompt.
        If clstatus = 1 Then
            Exit Sub
        End If

        response = MsgBox("Are you sure you want to change this user's status to 'good'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Change client status?")

        If response = MsgBoxResult.No Then
            Exit Sub

        Else
            l_st_good.ForeColor = Color.Crimson
            l_st_fair.ForeColor = Color.Black
            l_st_poor.ForeColor = Color.Black
            l_st_flagged.ForeColor = Color.Black
            clstatus = 1

            ' Only the status field at +170 of the selected block is rewritten, and the rest of
            ' the record is left as stored.
            vloc = (ListBox1.SelectedIndex * 1000) + 170
            FilePut(2, clstatus, vloc)
            Exit Sub

        End If

    End Sub
    Private Sub b_st_good_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_st_good.MouseMove

        Info.Text = "Change client status to good."

    End Sub
    ''' <summary>
    ''' Same sequence as the good button, with code 2.
    ''' </summary>
    Private Sub b_st_fair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_st_fair.Click

        If l_company.SelectedIndex = -1 Then
            Exit Sub
        End If

        If admin = False Then
            MsgBox("Only an administrator may change a client's status. You are not logged in as an administrator")
            Exit Sub
        End If

        If clstatus = 2 Then
            Exit Sub
        End If

        response = MsgBox("Are you sure you want to change this user's status to 'fair'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Change client status?")

        If response = MsgBoxResult.No Then
            Exit Sub

        Else
            l_st_good.ForeColor = Color.Black
            l_st_fair.ForeColor = Color.Crimson
            l_st_poor.ForeColor = Color.Black
            l_st_flagged.ForeColor = Color.Black
            clstatus = 2

            vloc = (ListBox1.SelectedIndex * 1000) + 170
            FilePut(2, clstatus, vloc)
            Exit Sub

        End If

    End Sub
    Private Sub b_st_fair_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_st_fair.MouseMove

        Info.Text = "Change client status to fair."

    End Sub
    ''' <summary>
    ''' Same sequence as the good button, with code 3.
    ''' </summary>
    Private Sub b_st_poor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_st_poor.Click

        If l_company.SelectedIndex = -1 Then
            Exit Sub
        End If

        If admin = False Then
            MsgBox("Only an administrator may change a client's status. You are not logged in as an administrator")
            Exit Sub
        End If

        If clstatus = 3 Then
            Exit Sub
        End If

        response = MsgBox("Are you sure you want to change this user's status to 'poor'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Change client status?")

        If response = MsgBoxResult.No Then
            Exit Sub

        Else
            l_st_good.ForeColor = Color.Black
            l_st_fair.ForeColor = Color.Black
            l_st_poor.ForeColor = Color.Crimson
            l_st_flagged.ForeColor = Color.Black
            clstatus = 3

            vloc = (ListBox1.SelectedIndex * 1000) + 170
            FilePut(2, clstatus, vloc)
            Exit Sub

        End If

    End Sub
    Private Sub b_st_poor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_st_poor.MouseMove

        Info.Text = "Change client status to poor."

    End Sub
    ''' <summary>
    ''' Same sequence as the good button, with code 4.
    ''' </summary>
    Private Sub b_st_flagged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_st_flagged.Click

        If l_company.SelectedIndex = -1 Then
            Exit Sub
        End If

        If admin = False Then
            MsgBox("Only an administrator may change a client's status. You are not logged in as an administrator")
            Exit Sub
        End If

        If clstatus = 4 Then
            Exit Sub
        End If

        response = MsgBox("Are you sure you want to change this user's status to 'flagged'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Change client status?")

        If response = MsgBoxResult.No Then
            Exit Sub

        Else
            l_st_good.ForeColor = Color.Black
            l_st_fair.ForeColor = Color.Black
            l_st_poor.ForeColor = Color.Black
            l_st_flagged.ForeColor = Color.Crimson
            clstatus = 4

            vloc = (ListBox1.SelectedIndex * 1000) + 170
            FilePut(2, clstatus, vloc)
            Exit Sub

        End If

    End Sub
    Private Sub b_st_flagged_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_st_flagged.MouseMove

        Info.Text = "Change client status to flagged - NO FURTHER SALES."

    End Sub
    Private Sub t_misc_info_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_misc_info.DoubleClick

        t_misc_info.SelectAll()

    End Sub
    ''' <summary>
    ''' The remarks hint is shown only while a client is selected.
    ''' </summary>
    Private Sub t_misc_info_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_misc_info.MouseMove

        If l_company.SelectedIndex = -1 Then
            Exit Sub
        End If

        Info.Text = "You can add special remarks or comments about this client. Double-click to select all."

    End Sub
    Private Sub t_clnt_refund_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_clnt_refund.MouseMove

        Info.Text = "Use numeric value only. Ex: 5.00 or 5 or 5.2"

    End Sub
    Private Sub t_pmt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_pmt.MouseMove

        Info.Text = "Enter client deposit or payment. Amounts owed to client will be called 'credit' above."

    End Sub
    ''' <summary>
    ''' Records a payment. It validates the input, reloads the record, lowers the balance, pushes
    ''' the new entry onto the five-deep history, saves, and shows a receipt.
    ''' </summary>
    Private Sub b_pmt_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_pmt_ok.Click

        If l_company.SelectedIndex = -1 Then
            MsgBox("You must first select a company/client name!")
            Exit Sub
        End If

        ' IsNumeric blocks text that cannot be converted before the amount enters the balance
        ' arithmetic.
        If Not IsNumeric(t_pmt.Text) Then
            MsgBox("Payment must be in numeric format: 125.20, 125.2, 5, etc... Fractional currency not permitted here.")
            t_pmt.Focus()
            t_pmt.SelectAll()
            Exit Sub
        End If

        ' The reload is required because the history shift below builds on the stored values.
        ' Without it the shift would use whatever another client or an earlier action left in the
        ' globals.
        Me.read_save_file()
        temp5 = t_pmt.Text
        temp5 = FormatCurrency(temp5, 2)
        ' A payment lowers the amount owed. For example, a balance of 100 with a payment of 125
        ' gives -25, which is shown as credit.
        cmoney = cmoney - temp5

        'This handles the most recent/last 5 payments
        clpmt5 = clpmt4
        ' Slot 1 is always the newest entry. Each older value moves down one slot, and the
        ' previous slot 5 is dropped.
        clpmt4 = clpmt3
        clpmt3 = clpmt2
        clpmt2 = clpmt1
        clpmt1 = Date.Now
        clapmt5 = clapmt4
        clapmt4 = clapmt3
        clapmt3 = clapmt2
        clapmt2 = clapmt1
        clapmt1 = temp5

        clpmtd5 = clpmtd4
        clpmtd4 = clpmtd3
        clpmtd3 = clpmtd2
        clpmtd2 = clpmtd1
        clpmtd1 = t_pmt_details.Text

        ' The remarks box is saved together with the payment, so any unsaved edit there is written
        ' too.
        clmisc = t_misc_info.Text
        Me.save_payment()
        ' The balance global survives the clearing, so the receipt below can still show the new
        ' balance.
        Me.clear_fields()

        receipt.Show()
        receipt.l_amount_paid.Text = "Amount paid: $" & temp5
        receipt.l_date.Text = "Date: " & Date.Today
        temp2 = Date.Today

        If cmoney > 0 Then
            receipt.l_owed.Text = "Your new balance is: $" & cmoney
        End If

        If cmoney = 0 Then
            receipt.l_owed.Text = "You are now paid in full."
        End If

        ' The credit is negated to a positive amount for the receipt wording, as on the summary.
        If cmoney < 0 Then
            cmoney = cmoney - cmoney - cmoney
            cmoney = FormatCurrency(cmoney, -1)
            receipt.l_owed.Text = "You now have $" & cmoney & " credit."
        End If

    End Sub
    Private Sub b_pmt_ok_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_pmt_ok.MouseMove

        Info.Text = "Accept payment amount."

    End Sub
    ''' <summary>
    ''' Records a refund. It follows the same reload, shift and save steps as a payment, also lowers
    ''' clrev and adds the amount to the current quarter's refund total, and shows no receipt.
    ''' </summary>
    Private Sub b_refund_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_refund_ok.Click

        If l_company.SelectedIndex = -1 Then
            MsgBox("You must first select a company/client name!")
            Exit Sub
        End If

        If Not IsNumeric(t_clnt_refund.Text) Then
            MsgBox("Refunds must be in numeric format: 125.20, 125.2, 5, etc... ")
            t_clnt_refund.Focus()
            t_clnt_refund.SelectAll()
            Exit Sub
        End If

        Me.read_save_file()
        temp5 = t_clnt_refund.Text
        temp5 = FormatCurrency(temp5)
        ' A refund is subtracted from the balance just as a payment is, so refunding 10 on a
        ' balance of 0 leaves -10, shown as 10 in credit.
        cmoney = cmoney - temp5
        clrev = clrev - temp5 'subtract refunds from gross profit

        Dim quarter As Short
        ' Months map to quarters by integer division. May is month 5, so (5 - 1) \ 3 + 1 = 2.
        quarter = (Date.Today.Month - 1) \ 3 + 1
        If quarter = 1 Then
            ' Each quarter's total sits in channel 6 at 210, 220, 230 or 240. It is read,
            ' increased and written back in place.
            FileGet(6, TotalRefundsQ1, 210)
            TotalRefundsQ1 = TotalRefundsQ1 + temp5
            FilePut(6, TotalRefundsQ1, 210)
        End If

        If quarter = 2 Then
            FileGet(6, TotalRefundsQ2, 220)
            TotalRefundsQ2 = TotalRefundsQ2 + temp5
            FilePut(6, TotalRefundsQ2, 220)
        End If

        If quarter = 3 Then
            FileGet(6, TotalRefundsQ3, 230)
            TotalRefundsQ3 = TotalRefundsQ3 + temp5
            FilePut(6, TotalRefundsQ3, 230)
        End If

        If quarter = 4 Then
            FileGet(6, TotalRefundsQ4, 240)
            TotalRefundsQ4 = TotalRefundsQ4 + temp5
            FilePut(6, TotalRefundsQ4, 240)
        End If

        ' The refund history shifts exactly like the payment history, with slot 1 newest and the
        ' old slot 5 discarded.
        clref5 = clref4
        clref4 = clref3
        clref3 = clref2
        clref2 = clref1
        clref1 = Date.Now
        claref5 = claref4
        claref4 = claref3
        claref3 = claref2
        claref2 = claref1
        claref1 = temp5

        clrefd5 = clrefd4
        clrefd4 = clrefd3
        clrefd3 = clrefd2
        clrefd2 = clrefd1
        clrefd1 = t_refund_dtls.Text

        clmisc = t_misc_info.Text
        Me.save_refund()
        Me.clear_fields()

    End Sub
    Private Sub b_refund_ok_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_refund_ok.MouseMove

        Info.Text = "Accept refund amount."

    End Sub
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click

        Me.Close()

    End Sub
    Private Sub b_exit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_exit.MouseMove

        Info.Text = "Exit this window."

    End Sub
    ''' <summary>
    ''' Fills both lists from the record count stored at position 1 of channel 2, then disables the
    ''' status buttons for non-administrators.
    ''' </summary>
    Private Sub accounts_payable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        l_company.Items.Clear()
        ListBox1.Items.Clear()
        Me.clear_fields()
        vloc = 1
        temp = 0

        FileGet(2, cnums, vloc)

        ' temp counts records from 0. The name offset is computed before the increment, so record
        ' 0 is read at 10 and record 1 at 1010. A count of 0 adds nothing.
        Do Until cnums = temp
            vloc = (temp * 1000) + 10
            temp = temp + 1
            clname = "                              "
            FileGet(2, clname, vloc, False)
            ' Every record goes into ListBox1, blank or not, so its indexes stay equal to block
            ' numbers. Only non-blank names reach l_company.
            ListBox1.Items.Add(clname)
            If clname.Trim = "" Then
            Else
                l_company.Items.Add(clname)
            End If
        Loop

        ' Disabling the buttons here mirrors the administrator check that each status handler
        ' repeats.
        If admin = False Then
            b_st_good.Enabled = False
            b_st_fair.Enabled = False
            b_st_poor.Enabled = False
            b_st_flagged.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Updates the title and hint text on every mouse move over the form. Both flags must be true
    ''' to show the registered title, and either being false shows the unregistered one.
    ''' </summary>
    Private Sub accounts_payable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If isreg1 And isreg2 = True Then
            Me.Text = "AutoInvoice Accountant 2008 - Registered"
            Info.Text = "AutoInvoice Accountant 2008 - Registered"
        End If

        If isreg1 = False Or isreg2 = False Then
            Me.Text = "AutoInvoice Accountant 2008 - Unregistered"
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"
        End If

    End Sub
    ''' <summary>
    ''' Saves only the remarks box into the selected record's 80-byte slot at +900, without touching
    ''' the balance or history.
    ''' </summary>
    Private Sub b_misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_misc.Click

        If l_company.SelectedIndex = -1 Then
            MsgBox("You must first select a client.", MsgBoxStyle.Information, "For who?")
            Exit Sub
        End If

        clmisc = t_misc_info.Text
        ' Eighty spaces are written first so shorter remarks leave no remnant of the previous
        ' text.
        temp2 = "                                                                                "
        vloc = (ListBox1.SelectedIndex * 1000) + 900
        FilePut(2, temp2, vloc, False)
        FilePut(2, clmisc, vloc, False)
        clear_fields()

    End Sub
    Private Sub b_misc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_misc.MouseMove

        Info.Text = "Click ok to save miscellaneous data on this client."

    End Sub
    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click

        ' Opens the tutorial page through the shell, which normally hands the address to the
        ' default browser.
        Process.Start("http://www.product-help.example/AIA%20Pages/AA_Accounts_Payable.aspx")

    End Sub
    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove

        Info.Text = "Click the [?] question mark to go to the quick tutorial for accounts payable."

    End Sub
    Private Sub t_taxes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
