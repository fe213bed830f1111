' Keeps client records in a fixed-layout binary file on file number 2, where client slot i owns
' bytes i*1000+1 to i*1000+1000 and position 1 holds the slot count cnums. On load, every slot's
' name goes into ListBox1, so its index always equals the slot number, while l_client_name shows
' only the non-blank names. Typing in the search box picks a client, and picking one reads that
' slot's fields, payments, refunds and notes into the panel. The other handlers then use
' ListBox1.SelectedIndex as the record number for edits, removals and detail reads. Saving runs
' prepare_client_file before the typed values are written, and removal blanks a name rather than
' shrinking the file, with all data passing through shared cl* variables.
Imports System.IO

Public Class clients

    ''' <summary>
    ''' Blanks the record's text fields on disk before b_save writes the typed values, so a shorter
    ''' new value never leaves the tail of an older, longer one. In add mode it also claims a new
    ''' slot by raising cnums and storing it at position 1.
    ''' </summary>
    Sub prepare_client_file()
        ' Each padded length equals its field's width, because a binary FilePut writes a string's
        ' characters with no length prefix.
        clname = "                              "
        claddr1 = "                              "
        claddr2 = "                              "
        clphone = "               "
        clfax = "               "
        clemail = "                                        "

        ' The file is opened here only when it does not exist yet; otherwise the writes below rely
        ' on file number 2 already being open, as the reads in clients_Load do.
        If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & "AutoInvoice Accountant" & "\" & "cdat.ccc") Then
            FileOpen(2, Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & "AutoInvoice Accountant" & "\" & "cdat.ccc", OpenMode.Binary)
        End If

        ' The mode label set by the add and edit buttons chooses between filling a new slot and
        ' overwriting the selected one.
        If l_add_remove.Text = "adding new client" Then
            cldate = Date.Today
            ' After this increment the new client takes slot cnums-1; e.g. with 3 clients, cnums
            ' becomes 4 and the name goes to 3*1000+10 = 3010.
            cnums = cnums + 1
            vloc = 1
            ' Position 1 holds the slot count that clients_Load reads back before its loop.
            FilePut(2, cnums, vloc)
            vloc = (cnums - 1) * 1000 + 10
            FilePut(2, clname, vloc)
            vloc = vloc + 30
            FilePut(2, claddr1, vloc)
            vloc = vloc + 30
            FilePut(2, claddr2, vloc)
            vloc = vloc + 30
            FilePut(2, clphone, vloc)
            vloc = vloc + 15
            FilePut(2, clfax, vloc)
            vloc = vloc + 15
            FilePut(2, clemail, vloc)
            vloc = vloc + 40
            FilePut(2, clstatus, vloc)
            vloc = vloc + 10
            FilePut(2, cldate, vloc)
            vloc = vloc + 10
            FilePut(2, clrev, vloc)
        Else
            ' Edit writes go to the slot at ListBox1's index. For slot 0 this rewrites the count
            ' at position 1 with the same value, and for later slots the count lands in the 9
            ' bytes before the name.
            vloc = ListBox1.SelectedIndex * 1000 + 1
            FilePut(2, cnums, vloc)
            vloc = vloc + 9
            FilePut(2, clname, vloc)
            vloc = vloc + 30
            FilePut(2, claddr1, vloc)
            vloc = vloc + 30
            FilePut(2, claddr2, vloc)
            vloc = vloc + 30
            FilePut(2, clphone, vloc)
            vloc = vloc + 15
            FilePut(2, clfax, vloc)
            vloc = vloc + 15
            FilePut(2, clemail, vloc)
            vloc = vloc + 40
            FilePut(2, clstatus, vloc)
            ' The +20 step skips the 10-byte date field at offset 180, so editing keeps the stored
            ' date and writes revenue at offset 190.
            vloc = vloc + 20
            FilePut(2, clrev, vloc)
        End If
    End Sub

    ''' <summary>
    ''' Resets the detail panel without touching the file or the two lists. Emptying the mode label
    ''' also ends any add or edit in progress, and the save, order and e-mail controls stay off
    ''' until a client is picked or a mode is chosen.
    ''' </summary>
    Sub clear_fields()
        t_company_name.Text = ""
        t_address1.Text = ""
        t_address2.Text = ""
        t_phone.Text = ""
        t_fax.Text = ""
        t_email.Text = ""
        l_st_good.ForeColor = Color.Black
        l_st_fair.ForeColor = Color.Black
        l_st_poor.ForeColor = Color.Black
        l_st_flagged.ForeColor = Color.Black
        l_business_since.Text = ""
        l_total_client_revenue.Text = ""
        b_save.Visible = False
        b_create_order.Visible = False
        l_add_remove.Text = ""
        l_pmt.Items.Clear()
        l_pmt.Enabled = False
        l_pmt_info.Text = ""
        l_ref.Items.Clear()
        l_ref.Enabled = False
        l_ref_info.Text = ""
        l_misc.Text = ""
        EmailClient.Enabled = False

    End Sub

    ''' <summary>
    ''' Main is hidden while this form is open; b_exit_Click, b_add_client_Click and
    ''' b_create_order_Click show it again.
    ''' </summary>
    Private Sub clients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main.Hide()

        l_client_name.Items.Clear()
        ListBox1.Items.Clear()
        clear_fields()

        vloc = 1
        temp = 0
        ' clname must hold 30 characters before FileGet, because a binary FileGet reads as many
        ' characters as the string already holds.
        clname = "                              "

        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & "AutoInvoice Accountant" & "\" & "cdat.ccc") Then
            ' The stored count drives the loop: slot i's name is read at i*1000+10 for i from 0 up
            ' to cnums-1, and no slots are read when cnums is 0.
            FileGet(2, cnums, vloc)
            While temp <> cnums
                vloc = temp * 1000 + 10
                FileGet(2, clname, vloc)
                ' A removed client has an all-blank name, so it is left out of the visible list
                ' but still added to ListBox1, which keeps ListBox1's index equal to the slot
                ' number.
                If clname.Trim = "" Then
                Else
                    l_client_name.Items.Add(clname)
                End If
                ListBox1.Items.Add(clname)
                temp = temp + 1
            End While
        End If

    End Sub

    Private Sub clients_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' The caption is refreshed on each mouse move: it reads registered when both flags are
        ' true and unregistered when either one is false.
        If isreg1 And isreg2 = True Then
            Me.Text = "AutoInvoice Accountant 2008 - Registered"
            Info.Text = "AutoInvoice Accountant 2008 - Registered"
        End If
        If isreg1 = False Or isreg2 = False Then
            Me.Text = "AutoInvoice Accountant 2008 - Unregistered"
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"
        End If

    End Sub

    Private Sub b_add_client_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add_client.Click
        ' cnums counts slots, including removed ones, since removal never lowers it; adding stops
        ' once it exceeds 4 while both flags are false.
        If cnums > 4 And isreg1 = False And isreg2 = False Then
            MsgBox("Please register to continue using this program. Registration is only $49.95. With it, you get free technical support and upgrades until our next price increase. At that time you will pay only half the amount of the increase to get the upgrade (if already registered)")
            ' Main was hidden by this form; it is back behind About.
            Main.Show()
            about.Show()
            Me.Close()
        Else
            ' A new client starts with no status picked, which b_save saves as 1 (good).
            clstatus = 0
            ' Hiding add, edit and remove also unlocks the status labels, whose click handlers
            ' ignore clicks while add or edit is visible.
            b_add_client.Visible = False
            b_edit_client.Visible = False
            b_remove_client.Visible = False
            b_save.Visible = True
            l_add_remove.Text = "adding new client"
            ' The search text becomes the proposed company name.
            t_company_name.Text = t_client_name.Text
            t_address1.Focus()
        End If

    End Sub

    Private Sub b_add_client_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_add_client.MouseMove
        Info.Text = "Add as new client."

    End Sub

    Private Sub b_edit_client_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit_client.Click
        ' Edit mode keeps the loaded values in the text boxes; b_save then overwrites the slot at
        ' ListBox1.SelectedIndex.
        b_add_client.Visible = False
        b_edit_client.Visible = False
        b_remove_client.Visible = False
        b_save.Visible = True
        l_add_remove.Text = "editing client"

    End Sub

    Private Sub b_edit_client_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_edit_client.MouseMove
        Info.Text = "Edit current client."

    End Sub

    Private Sub b_remove_client_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_remove_client.Click
        ' ListBox1's selection is the slot number, so with no selection there is no slot to blank.
        If ListBox1.SelectedIndex = -1 Then
            Exit Sub
        End If
        ' temp is reused here to hold the message box answer.
        temp = MsgBox("Are you sure you want to remove this client and all their information from your database? Yes to proceed, no to cancel.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Delete client?")
        If temp = vbYes Then
            clname = "                              "
            ' Only the 30-character name is overwritten with spaces. The rest of the slot and the
            ' count stay, so later clients keep their slot numbers; e.g. removing slot 2 writes
            ' spaces at 2010.
            vloc = ListBox1.SelectedIndex * 1000 + 10
            FilePut(2, clname, vloc)
            MsgBox("Client successfully removed.", MsgBoxStyle.Information, "Client removed")
            clear_fields()
            ListBox1.Items.Clear()
            l_client_name.Items.Clear()
            ' The reload repeats clients_Load's loop, so the blank slot drops out of l_client_name
            ' but keeps its row in ListBox1.
            vloc = 1
            temp = 0
            clname = "                              "
            FileGet(2, cnums, vloc)
            While temp <> cnums
                vloc = temp * 1000 + 10
                FileGet(2, clname, vloc)

                If clname.Trim = "" Then
                Else
                    l_client_name.Items.Add(clname)
                End If
                ListBox1.Items.Add(clname)
                temp = temp + 1
            End While
        End If
    End Sub

    Private Sub b_remove_client_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_remove_client.MouseMove
        Info.Text = "Remove client and all related information."

    End Sub

    Private Sub l_client_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_client_name.MouseMove
        Info.Text = "This is your list of current clients. Click one to modify."

    End Sub

    Private Sub l_client_name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_client_name.SelectedIndexChanged

        ' -1 arrives when the search box is cleared or finds no match.
        If l_client_name.SelectedIndex = -1 Then
            clear_fields()
            b_add_client.Visible = False
            b_edit_client.Visible = False
            b_remove_client.Visible = False
            b_create_order.Visible = False
        Else
            ' Because clear_fields empties the mode label, picking a client ends any add or edit
            ' in progress.
            clear_fields()
            b_edit_client.Visible = True
            b_remove_client.Visible = True
            ' l_client_name omits removed slots, so its index is not the slot number. This walk
            ' steps ListBox1 from row 0 until the trimmed texts match, leaving temp and
            ' ListBox1.SelectedIndex on the slot; with duplicate names the first slot wins. E.g.
            ' with slots Acme, blank, Beta, picking Beta stops at 2.
            ListBox1.SelectedIndex = 0
            temp = 0
            While l_client_name.Text.Trim <> ListBox1.Text.Trim
                temp = temp + 1
                ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            End While
            ' Each buffer is reset to its field width because FileGet reads as many characters as
            ' the string holds. clmisc is 80 wide, which is the gap between offset 900 and the
            ' balance at 980.
            clname = "                              "
            claddr1 = "                              "
            claddr2 = "                              "
            clphone = "               "
            clfax = "               "
            clemail = "                                        "
            clmisc = "                                                                                "
            vloc = temp * 1000 + 10
            FileGet(2, clname, vloc)
            vloc = vloc + 30
            FileGet(2, claddr1, vloc)
            vloc = vloc + 30
            FileGet(2, claddr2, vloc)
            vloc = vloc + 30
            FileGet(2, clphone, vloc)
            vloc = vloc + 15
            FileGet(2, clfax, vloc)
            vloc = vloc + 15
            FileGet(2, clemail, vloc)
            ' The e-mail link is enabled only for a client with a stored address.
            If clemail.Trim <> "" Then
                EmailClient.Enabled = True
            End If
            vloc = vloc + 40
            FileGet(2, clstatus, vloc)
            ' Status 4 is the code l_st_flagged_Click sets, and a client with it gets no order
            ' button.
            If clstatus <> 4 Then
                b_create_order.Visible = True
            End If
            vloc = vloc + 10
            FileGet(2, cldate, vloc)
            vloc = vloc + 10
            FileGet(2, clrev, vloc)

            ' Payment dates occupy offsets 200 to 240, stored from number 5 down to number 1, so
            ' clpmt1 sits at 240.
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

            ' Payment amounts follow at 250 to 290 in the same 5-to-1 order, each 50 bytes after
            ' its date.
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

            ' Payment notes take 50 bytes each from 300, with clpmtd1 at 500, the offset
            ' l_pmt_SelectedIndexChanged reads for row 0.
            vloc = vloc + 10
            FileGet(2, clpmtd5, vloc, False)
            vloc = vloc + 50
            FileGet(2, clpmtd4, vloc, False)
            vloc = vloc + 50
            FileGet(2, clpmtd3, vloc, False)
            vloc = vloc + 50
            FileGet(2, clpmtd2, vloc, False)
            vloc = vloc + 50
            FileGet(2, clpmtd1, vloc, False)

            ' Refund dates sit at 550 to 590, amounts at 600 to 640 and 50-byte notes at 650 to
            ' 850, each group stored from number 5 down to number 1.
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

            ' The 80-character note at 900 ends where the balance at 980 begins.
            vloc = vloc + 50
            FileGet(2, clmisc, vloc, False)

            t_company_name.Text = clname.Trim
            t_address1.Text = claddr1.Trim
            t_address2.Text = claddr2.Trim
            t_phone.Text = clphone.Trim
            t_fax.Text = clfax.Trim
            t_email.Text = clemail.Trim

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

            l_business_since.Text = "You have been doing business with this client since: " & cldate
            ' The revenue goes through temp5 so it can be shown as currency text.
            temp5 = clrev
            temp5 = FormatCurrency(temp5)
            l_total_client_revenue.Text = "Total revenue from this client to date: " & temp5

            l_pmt.Items.Clear()
            ' A payment whose date compares equal to this base date is treated as an empty entry
            ' and not listed. Entries are listed from number 1 to number 5, and the list is
            ' enabled only when number 1 holds an entry.
            If clpmt1 <> "12/30/1899" Then
                clapmt1 = FormatCurrency(clapmt1)
                l_pmt.Items.Add(clpmt1 & "   " & "$" & clapmt1)
                l_pmt.Enabled = True
            End If
            If clpmt2 <> "12/30/1899" Then
                clapmt2 = FormatCurrency(clapmt2)
                l_pmt.Items.Add(clpmt2 & "   " & "$" & clapmt2)
            End If
            If clpmt3 <> "12/30/1899" Then
                clapmt3 = FormatCurrency(clapmt3)
                l_pmt.Items.Add(clpmt3 & "   " & "$" & clapmt3)
            End If
            If clpmt4 <> "12/30/1899" Then
                clapmt4 = FormatCurrency(clapmt4)
                l_pmt.Items.Add(clpmt4 & "   " & "$" & clapmt4)
            End If
            If clpmt5 <> "12/30/1899" Then
                clapmt5 = FormatCurrency(clapmt5)
                l_pmt.Items.Add(clpmt5 & "   " & "$" & clapmt5)
            End If

            l_ref.Items.Clear()
            ' Refunds follow the same rules as payments: base-date entries are skipped, and only
            ' refund 1 enables the list.
            If clref1 <> "12/30/1899" Then
                claref1 = FormatCurrency(claref1)
                l_ref.Items.Add(clref1 & "   " & claref1)
                l_ref.Enabled = True
            End If
            If clref2 <> "12/30/1899" Then
                claref2 = FormatCurrency(claref2)
                l_ref.Items.Add(clref2 & "   " & claref2)
            End If
            If clref3 <> "12/30/1899" Then
                claref3 = FormatCurrency(claref3)
                l_ref.Items.Add(clref3 & "   " & claref3)
            End If
            If clref4 <> "12/30/1899" Then
                claref4 = FormatCurrency(claref4)
                l_ref.Items.Add(clref4 & "   " & claref4)
            End If
            If clref5 <> "12/30/1899" Then
                claref5 = FormatCurrency(claref5)
                l_ref.Items.Add(clref5 & "   " & claref5)
            End If

            l_misc.Text = clmisc
        End If

    End Sub

    ''' <summary>
    ''' Clearing the search text also fires t_client_name_TextChanged, which hides the add, edit and
    ''' remove buttons.
    ''' </summary>
    Private Sub t_client_name_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_client_name.Click
        t_client_name.Text = ""
        clear_fields()
        l_client_name.SelectedIndex = -1

    End Sub

    Private Sub t_client_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_client_name.MouseMove
        Info.Text = "Begin typing to conduct client search."

    End Sub

    ''' <summary>
    ''' FindString matches the typed text as a case-insensitive prefix of a listed name, and
    ''' selecting the match raises l_client_name_SelectedIndexChanged, which loads the record.
    ''' </summary>
    Private Sub t_client_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_client_name.TextChanged
        Dim stemp As Integer

        If t_client_name.Text = "" Then
            l_client_name.SelectedIndex = -1
            b_add_client.Visible = False
            b_edit_client.Visible = False
            b_remove_client.Visible = False
            Exit Sub
        End If
        searchstring = t_client_name.Text
        stemp = l_client_name.FindString(searchstring)
        If stemp <> -1 Then
            l_client_name.SetSelected(stemp, True)
        Else
            l_client_name.SelectedIndex = -1
        End If
        If l_client_name.SelectedIndex <> -1 Then
            ' Add stays offered while the typed text only prefixes the match. E.g. typing Acme
            ' with Acme Corp listed selects Acme Corp yet shows add, while typing the full name in
            ' the same case hides it; the trim removes the list item's 30-character padding.
            If t_client_name.Text <> l_client_name.Text.Trim Then
                b_add_client.Visible = True
            Else
                b_add_client.Visible = False
            End If
            b_edit_client.Visible = True
            b_remove_client.Visible = True
        Else
            b_add_client.Visible = True
            b_edit_client.Visible = False
            b_remove_client.Visible = False
        End If
    End Sub

    Private Sub t_company_name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_company_name.KeyPress, t_address1.KeyPress, t_address2.KeyPress, t_phone.KeyPress, t_fax.KeyPress, t_email.KeyPress
        'if user presses enter key while in text box, you will be moved to the next text box down
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            ' Marking the key handled keeps the Enter from also reaching the text box.
            SendKeys.Send("{tab}")
            e.Handled = True
        End If

    End Sub

    Private Sub t_company_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_company_name.MouseMove
        Info.Text = "Enter company/client name here."

    End Sub

    Private Sub t_address1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_address1.MouseMove
        Info.Text = "Enter company/client address here."

    End Sub

    Private Sub t_address2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_address2.MouseMove
        Info.Text = "Enter company/client address here."

    End Sub

    Private Sub t_phone_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_phone.MouseMove
        Info.Text = "Enter company/client phone number here."

    End Sub

    Private Sub t_fax_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_fax.MouseMove
        Info.Text = "Enter company/client fax number here."

    End Sub

    Private Sub t_email_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_email.MouseMove
        Info.Text = "Enter company/client e-mail address here."
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' Saving needs either a selected slot or an add or edit mode; the edit branch below still
        ' takes its slot from ListBox1.SelectedIndex.
        If ListBox1.SelectedIndex = -1 And l_add_remove.Text = "" Then
            MsgBox("You forgot to select a client!", MsgBoxStyle.Exclamation, "Save what?")
            Exit Sub
        End If

        ' prepare_client_file runs first, so the blank padding and, when adding, the raised cnums
        ' are in place before the typed values are copied into the shared variables and written
        ' over them.
        prepare_client_file()
        clname = t_company_name.Text
        claddr1 = t_address1.Text
        claddr2 = t_address2.Text
        clphone = t_phone.Text
        clfax = t_fax.Text
        clemail = t_email.Text
        clrev += 0.0
        cmoney += 0.0
        ' A client saved with no status picked is stored as 1, the code l_st_good_Click sets.
        If clstatus = 0 Then
            clstatus = 1
        End If

        If l_add_remove.Text = "adding new client" Then
            cldate = Date.Today
            ' A new client starts with no revenue and no balance.
            clrev = 0
            cmoney = 0
            ' These spaces are written from offset 200 of the new slot, over the payment and
            ' refund area, before the balance is written at 980.
            Dim clnulltext As String = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                            "
            ' Both lists get the name at their end, matching the new slot, which is the last one.
            l_client_name.Items.Add(t_company_name.Text)
            ListBox1.Items.Add(t_company_name.Text)
            ' prepare_client_file already raised cnums, so cnums-1 is the new slot. E.g. the
            ' fourth client starts at 3001, with its name at 3010 and balance at 3980; for the
            ' first client this write is the count at position 1.
            vloc = (cnums - 1) * 1000 + 1
            FilePut(2, cnums, vloc)
            vloc = vloc + 9
            FilePut(2, clname, vloc)
            vloc = vloc + 30
            FilePut(2, claddr1, vloc)
            vloc = vloc + 30
            FilePut(2, claddr2, vloc)
            vloc = vloc + 30
            FilePut(2, clphone, vloc)
            vloc = vloc + 15
            FilePut(2, clfax, vloc)
            vloc = vloc + 15
            FilePut(2, clemail, vloc)
            vloc = vloc + 40
            FilePut(2, clstatus, vloc)
            vloc = vloc + 10
            FilePut(2, cldate, vloc)
            vloc = vloc + 10
            FilePut(2, clrev, vloc)
            vloc = vloc + 10
            FilePut(2, clnulltext, vloc)
            vloc = (cnums - 1) * 1000 + 980
            FilePut(2, cmoney, vloc)
            clear_fields()
        Else
            ' Same positions as prepare_client_file's edit branch, now carrying the typed values;
            ' the date is skipped, so it stays as stored.
            vloc = ListBox1.SelectedIndex * 1000 + 1
            FilePut(2, cnums, vloc)
            vloc = vloc + 9
            FilePut(2, clname, vloc)
            vloc = vloc + 30
            FilePut(2, claddr1, vloc)
            vloc = vloc + 30
            FilePut(2, claddr2, vloc)
            vloc = vloc + 30
            FilePut(2, clphone, vloc)
            vloc = vloc + 15
            FilePut(2, clfax, vloc)
            vloc = vloc + 15
            FilePut(2, clemail, vloc)
            vloc = vloc + 40
            FilePut(2, clstatus, vloc)
            vloc = vloc + 20
            FilePut(2, clrev, vloc)
            clear_fields()
            l_client_name.Items.Clear()
            ListBox1.Items.Clear()
            ' Rebuilds both lists so a renamed client shows its new name. vloc is computed before
            ' temp rises, so slots 0 to cnums-1 are read.
            temp = 0
            While temp <> cnums
                vloc = temp * 1000 + 10
                temp = temp + 1
                clname = "                              "
                FileGet(2, clname, vloc)
                ListBox1.Items.Add(clname)
                If clname.Trim = "" Then
                Else
                    l_client_name.Items.Add(clname)
                End If
            End While
        End If
    End Sub

    Private Sub b_save_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_save.MouseMove
        Info.Text = "Click to save all above information."

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' Main was hidden by clients_Load and is shown again on the way out.
        b_add_client.Visible = False
        b_edit_client.Visible = False
        b_remove_client.Visible = False
        b_create_order.Visible = False
        Main.Show()
        Me.Close()

    End Sub

    Private Sub b_exit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_exit.MouseMove
        Info.Text = "Click to exit window."

    End Sub

    Private Sub l_st_good_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_st_good.Click
        ' Status clicks count only while the add and edit buttons are both hidden, which
        ' b_add_client_Click and b_edit_client_Click arrange. The codes are 1 for good, 2 for
        ' fair, 3 for poor and 4 for flagged, and b_save writes them at offset 170.
        If b_add_client.Visible = True Or b_edit_client.Visible = True Then

        Else
            l_st_good.ForeColor = Color.Crimson
            l_st_fair.ForeColor = Color.Black
            l_st_poor.ForeColor = Color.Black

            l_st_flagged.ForeColor = Color.Black
            clstatus = 1
        End If

    End Sub

    Private Sub l_st_fair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_st_fair.Click
        If b_add_client.Visible = True Or b_edit_client.Visible = True Then

        Else
            l_st_good.ForeColor = Color.Black
            l_st_fair.ForeColor = Color.Crimson
            l_st_poor.ForeColor = Color.Black

            l_st_flagged.ForeColor = Color.Black
            clstatus = 2
        End If

    End Sub

    Private Sub l_st_poor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_st_poor.Click
        If b_add_client.Visible = True Or b_edit_client.Visible = True Then

        Else
            l_st_good.ForeColor = Color.Black
            l_st_fair.ForeColor = Color.Black
            l_st_poor.ForeColor = Color.Crimson

            l_st_flagged.ForeColor = Color.Black
            clstatus = 3
        End If

    End Sub

    Private Sub l_st_flagged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_st_flagged.Click
        ' Code 4 hides the order button when the client is loaded and blocks orders in
        ' b_create_order_Click.
        If b_add_client.Visible = True Or b_edit_client.Visible = True Then

        Else
            l_st_good.ForeColor = Color.Black
            l_st_fair.ForeColor = Color.Black
            l_st_poor.ForeColor = Color.Black

            l_st_flagged.ForeColor = Color.Crimson
            clstatus = 4
        End If

    End Sub

    Private Sub l_pmt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_pmt.DoubleClick
        Dim otemp As String = "                    "
        Dim odata As Decimal
        Dim odate As Date
        ' A list row maps back to its offsets: row r reads the date at 240-10r, the amount 50
        ' bytes later and the note at 500-50r, so row 0 is payment 1. E.g. row 1 of slot 2 reads
        ' the date at 2230 and the amount at 2280.
        vloc = ListBox1.SelectedIndex * 1000 + 240 - l_pmt.SelectedIndex * 10
        FileGet(2, odate, vloc)
        vloc = vloc + 50
        FileGet(2, odata, vloc)
        vloc = ListBox1.SelectedIndex * 1000 + 500 - l_pmt.SelectedIndex * 50
        FileGet(2, otemp, vloc, False)
        receipt.Show()
        ' The receipt form gets the formatted amount both in its label and in its amountpaid
        ' field, and temp2 keeps the date.
        odata = FormatCurrency(odata)
        receipt.l_date.Text = "Date: " & odate
        temp2 = odate
        receipt.l_amount_paid.Text = "Amount paid: " & odata
        receipt.amountpaid = odata

    End Sub

    Private Sub l_pmt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_pmt.MouseMove
        Info.Text = "This is the list of the client's last 5 payments. Older payments get deleted. Double-click to re-print receipt."

    End Sub

    Private Sub l_pmt_info_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_pmt_info.MouseMove
        Info.Text = "This is the payment info that was saved in the accounts payable menu, for selected payment."

    End Sub

    Private Sub l_ref_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_ref.MouseMove
        Info.Text = "This is the list of the client's last 5 refunds. Older refunds get deleted."

    End Sub

    Private Sub l_ref_info_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_ref_info.MouseMove
        Info.Text = "This displays refund information for the selected date. You can issue refunds with accounts payable."

    End Sub

    Private Sub l_misc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_misc.MouseMove
        Info.Text = "This is the client's miscellaneous information. You can edit it in accounts payable."

    End Sub

    Private Sub b_create_order_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_create_order.Click
        ' An order needs the inventory file to exist; without it the inventory form opens instead.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & "AutoInvoice Accountant" & "\" & "inventory.ccc") = False Then
            MsgBox("You must have at least 1 item in inventory before you can create an invoice. The next screen will allow you to add, edit, and remove inventory items.", MsgBoxStyle.Information, "Please add clients")
            inventory.Show()
            Exit Sub
        End If

        ' Flagged clients, code 4, cannot start an order.
        If clstatus = 4 Then
            MsgBox("This user has flagged status and cannot order until an administrator sets this client's status to something other than flagged.", MsgBoxStyle.Information, "User is flagged")
        Else
            ' The invoice books to this client's balance, as search_clients sets it.
            cmoney_location = ListBox1.SelectedIndex * 1000 + 980
            FileGet(2, cmoney, cmoney_location)
            ' Main was hidden by this form; it is back behind the new invoice.
            Main.Show()
            newinvoice.Show()
            newinvoice.l_to.Text = "Ship to: " & t_company_name.Text
            newinvoice.l_to1.Text = t_address1.Text
            newinvoice.l_to2.Text = t_address2.Text
            newinvoice.l_to3.Text = t_phone.Text
            ' E-mailing from the invoice is offered only when both the client's and the company's
            ' addresses are set.
            If clemail.Trim <> "" And cemail <> "" Then
                newinvoice.b_email.Visible = True
            Else
                newinvoice.b_email.Visible = False
            End If
            Me.Close()
        End If

    End Sub

    Private Sub b_create_order_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_create_order.MouseMove
        Info.Text = "Click here to begin an order for this customer."

    End Sub

    Private Sub l_pmt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_pmt.SelectedIndexChanged
        Dim otemp As String = "                                                  "

        ' Row r reads a 50-character note at 500-50r, so row 0 shows payment note 1 from offset
        ' 500 of the slot.
        vloc = ListBox1.SelectedIndex * 1000 + 500 - l_pmt.SelectedIndex * 50
        FileGet(2, otemp, vloc, False)
        l_pmt_info.Text = otemp

    End Sub

    Private Sub l_ref_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_ref.SelectedIndexChanged
        Dim otemp As String = "                                                  "
        Dim odata As Decimal
        Dim orefdate As Date
        vloc = ListBox1.SelectedIndex * 1000 + 550 + l_ref.SelectedIndex * 10
        FileGet(2, orefdate, vloc)
        vloc = vloc + 50
        FileGet(2, odata, vloc)
        ' The refund note for row r sits at 850-50r, so row 0 shows refund note 1 from offset 850.
        vloc = ListBox1.SelectedIndex * 1000 + 850 - l_ref.SelectedIndex * 50
        FileGet(2, otemp, vloc, False)
        l_ref_info.Text = otemp

    End Sub

    Private Sub l_business_since_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_business_since.DoubleClick
        ' The date editor opens only while ListBox1 has a slot selected.
        If ListBox1.SelectedIndex <> -1 Then
            AA_clients_editclientbusiness.Show()
        End If

    End Sub

    Private Sub l_business_since_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_business_since.MouseMove
        If ListBox1.SelectedIndex <> -1 Then
            Info.Text = "Double-click to edit this item."
        End If

    End Sub

    Private Sub l_total_client_revenue_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_total_client_revenue.DoubleClick
        ' The revenue editor opens only while ListBox1 has a slot selected.
        If ListBox1.SelectedIndex <> -1 Then
            AA_clients_editclientrevenue.Show()
        End If
    End Sub

    Private Sub l_total_client_revenue_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_total_client_revenue.MouseMove
        If ListBox1.SelectedIndex <> -1 Then
            Info.Text = "Double-click to edit this item."
        End If
    End Sub

    Private Sub EmailClient_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EmailClient.LinkClicked
        ' Sending needs the company's own address first, then a server, user name and password;
        ' without the address, the profile form opens and this form is hidden.
        If cemail = "" Then
            MsgBox("You haven't stored an e-mail address for your company, please do so before proceeding.")
            profile.Show()
            Me.Hide()
        Else
            If EMLsmtp.Trim = "" Or EMLusername.Trim = "" Or EMLpassword.Trim = "" Then
                MsgBox("Your e-mail settings are incorrect. Go to settings and fix it before you can send e-mails.")
            Else
                emailer.Show()
                ' The e-mail form is addressed with the loaded client's e-mail, still padded to 40
                ' characters.
                emailer.l_to.Text = clemail
                Me.Hide()
            End If
        End If

    End Sub

    Private Sub EmailClient_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EmailClient.MouseMove
        If EmailClient.Enabled = True Then
            Info.Text = "Click there to email the selected client."
        Else
            Info.Text = "After saving a client, you will be able to quickly email them by clicking there."
        End If

    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        ' Opens the tutorial page in the default browser through the shell.
        Process.Start("http://www.vendor-help.example/AIA%20Pages/AA_Clients.aspx")
    End Sub

    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove
        Info.Text = "Click the [?] question mark to go to the quick tutorial for managing your clients."

    End Sub

    Private Sub l_pmt_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_pmt_info.Click

    End Sub

    Private Sub l_total_client_revenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_total_client_revenue.Click

    End Sub
End Class
