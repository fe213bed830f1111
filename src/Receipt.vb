' Shows a receipt form filled with company details read from the already open file number 1, and
' lets the user print it, e-mail it as a picture, or close it. Load calls get_data_dat first, so
' the shared company, message and mail-server values are set before the labels are filled and the
' e-mail button is enabled or disabled. Print and e-mail both hide the buttons and status strip
' first, so the form's own image shows only the receipt. E-mail copies the window from the screen
' into a JPEG, sends it over SMTP, and may then print. An administrator can click the logo, the
' contact labels or the optional messages to open the profile or settings forms.
Imports System.IO

Public Class receipt
    Public amountpaid As Decimal
    ''' <summary>
    ''' Each field is filled with spaces before it is read, so the padding's length sets how many
    ''' characters FileGet takes; file number 1 must already be open, or every read fails.
    ''' </summary>
    Public Sub get_data_dat()
        cname = "                              "
        caddr1 = "                              "
        caddr2 = "                              "
        cphone = "                    "
        cfax = "                    "
        mess1 = "                                                                                                                                                                                                                                                                                                            "
        mess2 = "                                                                                                                                                                                                                                                                                                            "
        cemail = "                                                  "
        EMLsmtp = "                              "
        EMLusername = "                              "
        EMLpassword = "                              "
        ' The fields sit end to end: the 30-character name read at 10 covers 10 to 39, and the
        ' first address line starts at 40.
        FileGet(1, cname, 10)
        FileGet(1, caddr1, 40)
        FileGet(1, caddr2, 70)
        FileGet(1, cphone, 100)
        FileGet(1, cfax, 120)
        FileGet(1, mess1, 150)
        FileGet(1, mess2, 450)
        FileGet(1, cemail, 815)
        FileGet(1, EMLsmtp, 870)
        FileGet(1, EMLport, 900)
        FileGet(1, EMLusername, 910)
        FileGet(1, EMLpassword, 940)

    End Sub
    Private Sub receipt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ms As Stream = Nothing
        get_data_dat()
        ' With printlogo off, the logo is hidden from the moment the form opens, not only while
        ' printing.
        If printlogo = False Then
            p_logo.Visible = False
        End If
        ' Name, address lines and phone lose their padding; the optional messages go in as read.
        l_company_name.Text = cname.Trim
        l_address1.Text = caddr1.Trim
        l_address2.Text = caddr2.Trim
        l_phone.Text = cphone.Trim
        l_optional1.Text = mess1
        l_optional2.Text = mess2
        l_fax.Text = cfax
        l_email.Text = cemail
        ' E-mailing needs the client's address (clemail), the company's address, the SMTP server
        ' and the login; if any one is blank, the e-mail button stays disabled.
        If clemail.Trim = "" Or cemail.Trim = "" Or EMLsmtp.Trim = "" Or EMLusername.Trim = "" Or EMLpassword.Trim = "" Then
            b_email.Enabled = False
        End If
        ' A fax number is shown trimmed; with no fax but an e-mail address, the address moves into
        ' the fax label and the e-mail label is hidden.
        If l_fax.Text <> "" Then
            l_fax.Text = cfax.Trim
        ElseIf l_email.Text <> "" Then
            l_fax.Text = cemail
            l_email.Visible = False
            Exit Sub
        End If
        If l_email.Text <> "" Then
            l_email.Text = cemail
        End If
        ' The logo is read into memory, so the profile can replace the file while this form is
        ' open; without logo.jpg the designer's picture stays.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg") Then p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
    End Sub
    Private Sub receipt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Registered needs both flags true; the second test is the exact opposite, so exactly one
        ' text is set on each move.
        If isreg1 = True And isreg2 = True Then
            Info.Text = "AutoInvoice Accountant 2007 - 1.0.0.0 Registered"
        End If
        If isreg1 = False Or isreg2 = False Then
            Info.Text = "AutoInvoice Accountant 2007 - 1.0.0.0 Unregistered"
        End If
    End Sub
    ''' <summary>
    ''' Only an administrator gets a response to clicks on the editable parts; for anyone else the
    ''' click does nothing.
    ''' </summary>
    Private Sub l_optional1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_optional1.Click
        If admin = False Then
            Exit Sub
        Else
            settings.ShowDialog()
            settings.t_optional1.Focus()
            settings.t_optional1.SelectAll()
        End If

    End Sub
    Private Sub l_optional1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_optional1.MouseMove
        Info.Text = "Click to change/delete this optional message."
    End Sub
    Private Sub l_optional2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_optional2.Click
        If admin = False Then
            Exit Sub
        Else
            ' Show returns at once, so the focus and selection land on the settings form's second
            ' message box while it is open.
            settings.Show()
            settings.t_optional2.Focus()
            settings.t_optional2.SelectAll()
        End If
    End Sub
    Private Sub l_optional2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_optional2.MouseMove
        Info.Text = "Click to change/delete this optional message."
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_logo.Click
        If admin = False Then
            Exit Sub
        Else
            profile.Show()
        End If
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles p_logo.MouseMove
        Info.Text = "Click to change logo image."
    End Sub
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub
    Private Sub b_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_print.Click

        ' The buttons and status strip are hidden and the form repainted, so the printed image of
        ' the form leaves them out.
        b_print.Visible = False
        b_cancel.Visible = False
        b_email.Visible = False
        StatusStrip1.Visible = False
        If printlogo = False Then
            p_logo.Visible = False
        End If
        Me.Refresh()
        ' Here PrintDocument1 serves only to let the page setup dialog open; the chosen printer
        ' settings then go to PrintReceipt.
        PageSetupDialog1.Document = PrintDocument1
        If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintReceipt.PrinterSettings = PageSetupDialog1.PrinterSettings
            ' PrintForm prints with its printer settings' page layout: the page setup's choice goes there.
            PrintReceipt.PrinterSettings.DefaultPageSettings.Landscape = PageSetupDialog1.PageSettings.Landscape
            PrintReceipt.PrinterSettings.DefaultPageSettings.Margins = PageSetupDialog1.PageSettings.Margins
            PrintReceipt.PrinterSettings.DefaultPageSettings.PaperSize = PageSetupDialog1.PageSettings.PaperSize
            ' With a printer name that matches no valid printer, nothing prints, but the envelope
            ' question still follows.
            If PrintReceipt.PrinterSettings.IsValid Then
                PrintReceipt.Print()
            End If
        End If
        ' The question comes whether or not the page setup was accepted.
        temp = MsgBox("Would you like to print an envelope as well?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print an envelope?")
        If temp = vbNo Then
            Me.Close()
            Exit Sub
        End If
        envelope.ShowDialog()
        ' The envelope hid its buttons and borders to print; the next one starts anew.
        envelope.Dispose()
        Me.Close()


    End Sub
    ''' <summary>
    ''' One handler serves all six contact labels; an administrator edits them in the profile form,
    ''' opened modally.
    ''' </summary>
    Private Sub l_address1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_company_name.Click, l_address1.Click, l_address2.Click, l_phone.Click, l_fax.Click, l_email.Click
        If admin = False Then
            Exit Sub
        Else
            profile.ShowDialog()
        End If
    End Sub

    Private Sub l_company_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_company_name.MouseMove
        Info.Text = "Click here to change your company name."
    End Sub
    Private Sub b_email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_email.Click
        b_print.Visible = False
        b_cancel.Visible = False
        b_email.Visible = False
        StatusStrip1.Visible = False
        If printlogo = False Then
            p_logo.Visible = False
        End If
        Dim brt As Bitmap
        Dim grt As Graphics
        ' CopyFromScreen copies whatever pixels are on screen at the form's position, so the form
        ' is centred and repainted first; Width, Height and Location are the whole window's, so
        ' the title bar is captured too.
        Me.CenterToScreen()
        Me.Refresh()
        brt = New Bitmap(Me.Width, Me.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        grt = Graphics.FromImage(brt)
        grt.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, Me.Size, CopyPixelOperation.SourceCopy)
        ' The picture always goes to the same file name, so each e-mailed receipt overwrites the
        ' last; Save fails if the AutoInvoice Accountant folder does not exist.
        brt.Save(System.IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "AutoInvoice Accountant\AAReceipt.jpg"), Imaging.ImageFormat.Jpeg)
        grt.Dispose()
        brt.Dispose()
        Dim emailmessage As New Net.Mail.MailMessage
        Dim emailmessage2 As New Net.Mail.MailMessage(New Net.Mail.MailAddress(cemail.Trim), New Net.Mail.MailAddress(clemail.Trim))
        With emailmessage

            ' The receipt goes to the client's address and comes from the company's own.
            .To.Add(clemail)
            .From = New Net.Mail.MailAddress(cemail.Trim)

            .Attachments.Add(New Net.Mail.Attachment(System.IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "AutoInvoice Accountant\AAReceipt.jpg")))
            .Subject = "Receipt from " & cname.Trim
            .Body = "This receipt was sent from " & cemail.Trim & " Please print or save it for your records."
            .Body.Insert(0, "AAInvoice.jpg")
        End With

        ' SSL is always on; the server, port and login come from get_data_dat.
        Dim SmtpMail As New System.Net.Mail.SmtpClient(EMLsmtp.Trim)
        SmtpMail.EnableSsl = True
        SmtpMail.Port = EMLport
        SmtpMail.Credentials = New System.Net.NetworkCredential(EMLusername.Trim, EMLpassword.Trim)
        ' Send blocks this thread until it finishes, so the sending form is shown and painted
        ' before the wait.
        SendingMail.Show()
        SendingMail.Refresh()
        Try
            SmtpMail.Send(emailmessage)
            SendingMail.Close()
            MsgBox("The receipt was emailed successfully.")
        Catch ex As Exception
            ' The receipt comes back as it was, to be printed, e-mailed again or cancelled.
            SendingMail.Close()
            b_print.Visible = True
            b_cancel.Visible = True
            b_email.Visible = True
            StatusStrip1.Visible = True
            MsgBox("There was an error attempting to send the email. Please be sure the company email address and client email address are correct. If they are correct, please contact tech support for assistance.")
            ' Exit Sub still runs the Finally block, so the message is disposed on this path too.
            Exit Sub
        Finally
            ' The message lets go of the attached picture, so the next receipt can be saved there.
            emailmessage.Dispose()
        End Try
        ' With erprints set, an e-mailed receipt is printed as well, through the same page setup
        ' steps as b_print_Click; the buttons are still hidden from the capture.
        If erprints = True Then
            PageSetupDialog1.Document = PrintDocument1
            If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrintReceipt.PrinterSettings = PageSetupDialog1.PrinterSettings
                ' PrintForm prints with its printer settings' page layout: the page setup's choice goes there.
                PrintReceipt.PrinterSettings.DefaultPageSettings.Landscape = PageSetupDialog1.PageSettings.Landscape
                PrintReceipt.PrinterSettings.DefaultPageSettings.Margins = PageSetupDialog1.PageSettings.Margins
                PrintReceipt.PrinterSettings.DefaultPageSettings.PaperSize = PageSetupDialog1.PageSettings.PaperSize
                If PrintReceipt.PrinterSettings.IsValid Then
                    PrintReceipt.Print()
                End If
            End If
        End If
        ' After a successful send the form closes, whether or not it was printed.
        Me.Close()

    End Sub

End Class
