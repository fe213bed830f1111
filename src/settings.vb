''' <summary>
''' Edits program-wide settings that live in shared variables and in a record file already opened as
''' file number 1. Loading the form reads each value from a fixed position in that file into the
''' shared variables and then into the controls. The save button validates the inputs, copies the
''' controls back into the shared variables and writes them to the same positions through save_file.
''' Load and save must use matching positions and string lengths, because strings are read and
''' written as fixed-size slots. Most other handlers only put a hint into the Info label as the
''' mouse moves over a control.
''' </summary>
Public Class settings
    ''' <summary>
    ''' Writes every setting to its fixed position in file number 1, which must already be open. The
    ''' positions leave 300 places for each optional message (150 and 450) and 30 for each mail text
    ''' field (870, 910 and 940), which match the widths the load handler reads back.
    ''' </summary>
    Public Sub save_file()
        FilePut(1, printlogo, 145)
        ' A run of spaces is written over the slot before the message itself, so a shorter new
        ' message does not leave the tail of an older, longer one in the file. The load handler
        ' trims that padding off again.
        FilePut(1, "                                                                                                                                                                                                                                                                                                            ", 150, False)
        FilePut(1, mess1, 150, False)
        FilePut(1, "                                                                                                                                                                                                                                                                                                            ", 450, False)
        FilePut(1, mess2, 450, False)
        FilePut(1, taxes, 750)
        FilePut(1, invprints, 760)
        FilePut(1, einvprints, 765)
        FilePut(1, erprints, 770)
        FilePut(1, SaveInvExp, 780)
        FilePut(1, sendlogo, 865)
        ' Same blank-then-write pattern for the 30-place server slot; the username and password
        ' below repeat it.
        FilePut(1, "                              ", 870, False)
        FilePut(1, EMLsmtp, 870, False)
        FilePut(1, EMLport, 900)
        FilePut(1, "                              ", 910, False)
        FilePut(1, EMLusername, 910, False)
        FilePut(1, "                              ", 940, False)
        FilePut(1, EMLpassword, 940, False)
    End Sub


    ''' <summary>
    ''' Fills the form from the file. The string variables are first set to space runs of the slot
    ''' widths because FileGet reads a string by its current length. Without this prefill, a short
    ''' or empty variable would read too little of its slot.
    ''' </summary>
    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mess1 = "                                                                                                                                                                                                                                                                                                            "
        mess2 = "                                                                                                                                                                                                                                                                                                            "
        EMLsmtp = "                              "
        EMLusername = "                              "
        EMLpassword = "                              "
        ' Reads use the same positions as save_file; changing one side without the other misaligns
        ' every value after it.
        FileGet(1, printlogo, 145)
        FileGet(1, mess1, 150, False)
        FileGet(1, mess2, 450, False)
        FileGet(1, taxes, 750)
        FileGet(1, invprints, 760)
        FileGet(1, einvprints, 765)
        FileGet(1, erprints, 770)
        FileGet(1, SaveInvExp, 780)
        FileGet(1, sendlogo, 865)
        FileGet(1, EMLsmtp, 870, False)
        FileGet(1, EMLport, 900)
        FileGet(1, EMLusername, 910, False)
        FileGet(1, EMLpassword, 940, False)

        If printlogo = True Then
            r_invoice_logo_yes.Checked = True
        End If
        If printlogo = False Then
            r_invoice_logo_no.Checked = True
        End If
        ' Trim strips the padding stored in the slot.
        t_optional1.Text = mess1.Trim
        t_optional2.Text = mess2.Trim
        t_tax.Text = taxes
        ' The stored count is 1-based and the list index is 0-based, so a stored 2 selects index
        ' 1. A stored 0 gives -1, which leaves nothing selected.
        l_inv_printouts.SelectedIndex = invprints - 1
        If einvprints = True Then
            c_inv_print.Checked = True
        Else
            c_inv_print.Checked = False
        End If
        If erprints = True Then
            c_rec_print.Checked = True
        Else
            c_rec_print.Checked = False
        End If
        If sendlogo = True Then
            c_EmailLogo.Checked = True
        Else
            c_EmailLogo.Checked = False
        End If
        If SaveInvExp = True Then
            c_StoreExpense.Checked = True
        Else
            c_StoreExpense.Checked = False
        End If
        t_smtp.Text = EMLsmtp.Trim()
        t_port.Text = EMLport
        t_username.Text = EMLusername.Trim
        t_password.Text = EMLpassword.Trim
        ' The label shows the characters remaining out of 300; a 5-character message gives (295).
        ' Setting the text boxes above already fired TextChanged, and this line overwrites that
        ' count with one based on the trimmed text.
        l_optional1.Text = "Optional message 1 (" + (300 - t_optional1.Text.Trim.Length).ToString + ")"
        l_optional2.Text = "Optional message 2 (" + (300 - t_optional2.Text.Trim.Length).ToString + ")"
    End Sub

    Private Sub settings_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' The status reads registered only when both flags are true; if either one is false, the
        ' second test shows unregistered instead.
        If isreg1 = True And isreg2 = True Then
            Info.Text = "AutoInvoice Accountant 2008 - Registered"
        End If
        If isreg1 = False Or isreg2 = False Then
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"
        End If
    End Sub

    Private Sub r_invoice_logo_yes_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r_invoice_logo_yes.MouseMove
        Info.Text = "If you have a logo, it is recommended to display it on printouts."
    End Sub

    Private Sub r_invoice_logo_no_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r_invoice_logo_no.MouseMove
        Info.Text = "Do not print logo on invoice printouts."
    End Sub

    Private Sub t_optional1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional1.Click
        ' Clicking selects the whole message so that typing replaces it.
        t_optional1.SelectAll()
    End Sub

    Private Sub t_optional1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_optional1.MouseMove
        Info.Text = "Enter/edit optional message (1) for receipt printouts."
    End Sub

    Private Sub t_optional1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional1.TextChanged
        ' Counts the untrimmed length, so spaces the user types reduce the remaining count, unlike
        ' the load handler.
        l_optional1.Text = "Optional message 1 (" + (300 - t_optional1.Text.Length).ToString + ")"
    End Sub

    Private Sub t_optional2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional2.Click
        t_optional2.SelectAll()
    End Sub

    Private Sub t_optional2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_optional2.MouseMove
        Info.Text = "Enter/edit optional message (2) for receipt printouts."
    End Sub

    Private Sub t_optional2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional2.TextChanged
        l_optional2.Text = "Optional message 2 (" + (300 - t_optional2.Text.Length).ToString + ")"
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' Each failed check focuses the offending box and leaves before any shared variable or
        ' file slot is changed.
        If IsNumeric(t_tax.Text) = False Then
            MsgBox("Tax amount must be numeric.")
            t_tax.Focus()
            Exit Sub
        End If
        If IsNumeric(t_port.Text) = False Then
            MsgBox("Port may only be a number.")
            t_port.Focus()
            Exit Sub
        End If
        ' This is only a warning, and saving continues afterwards. A blank port never reaches here
        ' because IsNumeric rejects it above, so in practice this catches the three text fields.
        If t_port.Text.Trim = "" Or t_smtp.Text.Trim = "" Or t_username.Text.Trim = "" Or t_password.Text.Trim = "" Then
            MsgBox("Your current e-mailing setting will not work for sending e-mails. All 4 fields are required. The program will continue to save the rest of your settings.")
        End If
        ' With two radio buttons, if neither were checked, printlogo would keep the value loaded
        ' from the file.
        If r_invoice_logo_yes.Checked = True Then
            printlogo = True
        End If
        If r_invoice_logo_no.Checked = True Then
            printlogo = False
        End If
        ' The messages are stored untrimmed, while the mail fields below are trimmed before
        ' saving.
        mess1 = t_optional1.Text
        mess2 = t_optional2.Text
        taxes = t_tax.Text
        ' Converts back to the 1-based count; with no selection (index -1) this stores 0.
        invprints = l_inv_printouts.SelectedIndex + 1
        If c_inv_print.Checked = True Then
            einvprints = True
        Else
            einvprints = False
        End If
        If c_rec_print.Checked = True Then
            erprints = True
        Else
            erprints = False
        End If
        If c_EmailLogo.Checked = True Then
            sendlogo = True
        Else
            sendlogo = False
        End If
        If c_StoreExpense.Checked = True Then
            SaveInvExp = True
        Else
            SaveInvExp = False
        End If
        EMLsmtp = t_smtp.Text.Trim
        EMLport = t_port.Text.Trim
        EMLusername = t_username.Text.Trim
        EMLpassword = t_password.Text.Trim
        ' The shared variables are already updated before the write, so the rest of the program
        ' sees the new values even if writing the file throws.
        save_file()
        ' An open receipt form is closed and shown again as a modal dialog. Because ShowDialog
        ' blocks, this settings window closes only after that dialog is dismissed.
        If receipt.Created = True Then
            receipt.Close()
            receipt.ShowDialog()
        End If
        Me.Close()
    End Sub

    Private Sub b_save_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_save.MouseMove
        Info.Text = "Click to save all changes."
    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        ' Closes without writing the file. The shared variables still hold the values read at
        ' load, so edits made in the controls are discarded.
        Me.Close()
    End Sub

    Private Sub b_cancel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_cancel.MouseMove
        Info.Text = "Click to cancel changes and exit window."
    End Sub

    Private Sub ListBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_inv_printouts.MouseMove
        Info.Text = "We recommend setting this to 2. You can always re-print saved invoices."
    End Sub

    Private Sub t_tax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_tax.Click
        t_tax.SelectAll()
    End Sub

    Private Sub t_tax_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_tax.MouseMove
        Info.Text = "Enter the tax rate for your area."
    End Sub

    ''' <summary>
    ''' One handler serves both print check boxes.
    ''' </summary>
    Private Sub c_inv_print_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_rec_print.MouseMove, c_inv_print.MouseMove
        Info.Text = "You should always have 1 printed copy for use in the event of computer malfunction."
    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        Process.Start("http://www.invoicehelp.example/AIA%20Pages/AA_Settings.aspx")
    End Sub

    Private Sub b_help_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove
        Info.Text = "Click the [?] question mark to go to the quick tutorial for settings."
    End Sub

    Private Sub c_inv_print_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_inv_print.CheckedChanged

    End Sub

    Private Sub link_OpenFolder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_OpenFolder.LinkClicked
        Try
            ' Opens the program's folder under the user's local application data. Any exception
            ' from starting it is caught and reported in a message box instead of propagating.
            Process.Start(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\")
        Catch ex As Exception
            MsgBox("You computer's security settings are not permitting the folder to be opened. Please contact our technical support and report that you got an error #1 (unable to open the local settings folder).", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Your local settings folder is probably set as hidden.")
        End Try
    End Sub

    Private Sub link_OpenFolder_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles link_OpenFolder.MouseMove
        Info.Text = "This programs stored files are in a special folder. You should backup those files periodically. (Close this program first.)"
    End Sub

    Private Sub link_updater_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_updater.LinkClicked
        ' Show is modeless, so the settings window stays usable while the updater is open.
        WebUpdate.Show()
    End Sub

    Private Sub link_updater_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles link_updater.MouseMove
        Info.Text = "Check for program updates there."
    End Sub

    Private Sub c_EmailLogo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_EmailLogo.CheckedChanged

    End Sub

    Private Sub c_EmailLogo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_EmailLogo.MouseMove
        Info.Text = "You can set the program to e-mail your company logo when directly emailing your clients."
    End Sub

    Private Sub c_StoreExpense_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_StoreExpense.CheckedChanged

    End Sub

    Private Sub c_StoreExpense_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_StoreExpense.MouseMove
        Info.Text = "That option checked uses the inventory items cost (your cost) and adds it as an expense after each sale."
    End Sub

    ''' <summary>
    ''' One shared hint serves all four mail fields.
    ''' </summary>
    Private Sub t_smtp_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_username.MouseMove, t_smtp.MouseMove, t_port.MouseMove, t_password.MouseMove
        Info.Text = "You can only use this application's e-mailing system if all information entered is correct."
    End Sub

    Private Sub t_smtp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_smtp.TextChanged

    End Sub
End Class
