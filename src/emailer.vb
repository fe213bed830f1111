' Lets the user write an e-mail to one client or to a group of clients and sends it over SMTP,
' using company and mail settings held in shared variables. The radio-button handlers build the
' group list by scanning the fixed-size client records of open file number 2 and putting matching
' addresses into ListBox1. Whether ListBox1 is visible, which the group checkbox controls, decides
' whether sending goes to every listed address or to the single address in clemail. After a send,
' successful or not, the form closes and the clients form is shown again.
Imports System.Net
Imports System.Net.Mail

Public Class emailer
    Private Sub emailer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The checkbox starts from the shared sendlogo setting, and the send handler reads only
        ' the checkbox.
        If sendlogo Then
            c_SendLogo.Checked = True
        Else
            c_SendLogo.Checked = False
        End If
    End Sub
    Private Sub c_SendLogo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_SendLogo.CheckedChanged


    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        clients.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' b_send_Click picks its recipients by ListBox1.Visible. Unchecking this box hides the list
    ''' but keeps its items.
    ''' </summary>
    Private Sub c_EmailGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_EmailGroup.CheckedChanged
        If c_EmailGroup.Checked Then
            GroupBox1.Enabled = True
            ListBox1.Visible = True
        Else
            GroupBox1.Enabled = False
            ListBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The client count is read from byte 1. Records are 1000 bytes apart, and record n starts at
    ''' byte n*1000+10, so record 3 starts at 3010. The name is at that start and the e-mail is 120
    ''' bytes further on. A record with a blank name or a blank e-mail is skipped. If the count is
    ''' 0, the list stays empty.
    ''' </summary>
    Private Sub r_all_clients_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_all_clients.CheckedChanged
        ListBox1.Items.Clear()
        FileGet(2, cnums, 1)
        temp = 0

        Do While temp <> cnums
            vloc = temp * 1000 + 10
            temp += 1
            ' FileGet on a string reads as many characters as the string already holds, so these
            ' 30 spaces set the length of the name field.
            clname = "                              "
            FileGet(2, clname, vloc)
            If clname.Trim <> "" Then
                vloc = vloc + 120 'vloc now on client email
                ' The 40 spaces set the length of the e-mail field. Each scan also leaves clemail
                ' holding the address of the last record it read.
                clemail = "                                        "
                FileGet(2, clemail, vloc)
                If clemail.Trim <> "" Then
                    ListBox1.Items.Add(clemail.Trim)
                End If
            End If
        Loop
    End Sub

    Private Sub r_clients_who_owe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_clients_who_owe.CheckedChanged
        ListBox1.Items.Clear()
        ' This uses the same record walk as r_all_clients_CheckedChanged, with a balance test
        ' added.
        FileGet(2, cnums, 1)
        temp = 0

        Do While temp <> cnums
            vloc = temp * 1000 + 10
            temp += 1
            clname = "                              "
            FileGet(2, clname, vloc)
            If clname.Trim <> "" Then
                vloc = vloc + 120 'vloc now on client email
                clemail = "                                        "
                FileGet(2, clemail, vloc)
                If clemail.Trim <> "" Then
                    ' Money is at record start + 970, e.g. 2980 for record 2. A positive balance
                    ' is what the client owes, as accounts_payable shows it.
                    vloc = vloc + 850 'money

                    FileGet(2, cmoney, vloc)
                    ' Clients with a zero or negative balance are left out.
                    If cmoney > 0 Then
                        ListBox1.Items.Add(clemail.Trim)
                    End If

                End If
            End If
        Loop
    End Sub

    Private Sub r_flagged_clients_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_flagged_clients.CheckedChanged
        ListBox1.Items.Clear()
        ' Status is read at record start + 160, for example 1170 for record 1. A status of 4 is
        ' the one this list selects.
        FileGet(2, cnums, 1)
        temp = 0

        Do While temp <> cnums
            vloc = temp * 1000 + 10
            temp += 1
            clname = "                              "
            FileGet(2, clname, vloc)
            If clname.Trim <> "" Then
                vloc = vloc + 120 'vloc now on client email
                clemail = "                                        "
                FileGet(2, clemail, vloc)
                If clemail.Trim <> "" Then
                    vloc = vloc + 40 'status
                    FileGet(2, clstatus, vloc)
                    If clstatus = 4 Then
                        ListBox1.Items.Add(clemail.Trim)
                    End If
                End If
            End If
        Loop
    End Sub

    ''' <summary>
    ''' This is the complement of the flagged list: every client with a name and an e-mail whose
    ''' status is not 4.
    ''' </summary>
    Private Sub r_all_but_flagged_clients_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r_all_but_flagged_clients.CheckedChanged
        ListBox1.Items.Clear()
        FileGet(2, cnums, 1)
        temp = 0

        Do While temp <> cnums
            vloc = temp * 1000 + 10
            temp += 1
            clname = "                              "
            FileGet(2, clname, vloc)
            If clname.Trim <> "" Then
                vloc = vloc + 120 'vloc now on client email
                clemail = "                                        "
                FileGet(2, clemail, vloc)
                If clemail.Trim <> "" Then
                    vloc = vloc + 40 'status
                    FileGet(2, clstatus, vloc)
                    If clstatus <> 4 Then
                        ListBox1.Items.Add(clemail.Trim)
                    End If
                End If
            End If
        Loop
    End Sub

    ''' <summary>
    ''' The form is hidden rather than closed, so it keeps its list and text when it is shown again.
    ''' </summary>
    Private Sub p_logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_logo.Click
        'go to profile change
        Hide()
        profile.Show()
    End Sub

    Private Sub b_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_send.Click

        ' Text made only of whitespace counts as blank. Answering Yes sends a body that holds just
        ' the header lines.
        If RichTextBox1.Text.Trim = "" Then
            response = MsgBox("The text box is empty. Are you sure you want to send a blank message?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Send empty message?")
            If response = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' Disabling the button keeps a second click from starting another send. Both paths close
        ' the form afterwards, so the button is never enabled again here.
        b_send.Enabled = False
        Dim SmtpMail As SmtpClient 'to use smtp
        Dim MyMessage As New MailMessage
        ' The message is built inside the handler as well: a blank or wrong address, or a missing
        ' logo.jpg, ends in the error message below instead of stopping the program.
        Try
            With MyMessage
                temp = 0

                If ListBox1.Visible Then
                    ' Each item is selected in turn and its SelectedItem is added as a recipient.
                    ' If the list is empty, no recipient is added, Send throws, and the error path
                    ' runs.
                    Do While temp <> ListBox1.Items.Count
                        ListBox1.SelectedIndex = temp
                        temp += 1
                        .To.Add(ListBox1.SelectedItem)
                    Loop
                Else
                    ' A message to the one client alone, which needs that client's address; a group
                    ' send does not read clemail.
                    Dim clientMessages As New MailMessage(New MailAddress(cemail.Trim), New MailAddress(clemail.Trim))
                    ' Single mode uses whatever clemail holds when Send is clicked. That is the
                    ' value set before the form opened, unless a group scan has since overwritten
                    ' it.
                    .To.Add(clemail.Trim)
                End If

                'choose who message is from and who it is to
                .From = (New MailAddress(cemail.Trim))

                ' The logo is read from the AutoInvoice Accountant folder under the user's local
                ' application data.
                If c_SendLogo.Checked Then
                    'send logo
                    .Attachments.Add(New System.Net.Mail.Attachment(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg"))
                End If
                ' The subject and body both use the company name from cname. The body is the
                ' company name, the company address, a blank line, then the trimmed message text.
                .Subject = ("Message from " & cname)
                .Body = ("This email was generated from " & cname & Environment.NewLine & cemail & Environment.NewLine & Environment.NewLine & RichTextBox1.Text.Trim) 'add email text
                If c_SendLogo.Checked Then
                    .Body.Insert(0, "logo.jpg")
                End If
            End With
            'smtp SERVER
            SmtpMail = New SmtpClient(EMLsmtp.Trim)
            ' SSL is always on. The server and port come from the shared EMLsmtp and EMLport
            ' settings.
            SmtpMail.EnableSsl = True
            SmtpMail.Port = EMLport 'why? idk but gmail uses it

            SmtpMail.Credentials = New NetworkCredential(EMLusername.Trim, EMLpassword.Trim)
            ' Refresh paints the SendingMail form now, because Send blocks the UI thread until it
            ' finishes.
            SendingMail.Show()
            SendingMail.Refresh()

            'SMTP logic
            MsgBox(EMLsmtp.Trim & EMLport & EMLusername.Trim)
            ' Send is synchronous. Any failure, such as a bad address, rejected credentials, a
            ' network error or no recipients, goes to the Catch block.
            SmtpMail.Send(MyMessage)
            SendingMail.Close()
            MsgBox("The e-mail has been sent successfully.")
        Catch ex As Exception
            ' On failure the form returns to the clients form and closes. The Finally block still
            ' runs before Exit Sub leaves.
            SendingMail.Close()
            MsgBox("There was an error attempting to send the email. Please be sure the company email address and client email addresses are correct. If they are correct, please contact tech support for assistance.")
            clients.Show()
            Me.Close()
            Exit Sub
        Finally
            ' The message lets go of the attached logo file, and the client of its connection.
            MyMessage.Dispose()
            If SmtpMail IsNot Nothing Then SmtpMail.Dispose()
        End Try


        ' The success path also ends on the clients form.
        clients.Show()
        Me.Close()

    End Sub

    Private Sub l_to_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_to.Click

    End Sub

    ''' <summary>
    ''' Each MouseMove handler puts help for the control under the pointer into the info label. The
    ''' l_to label and ListBox1 share this handler.
    ''' </summary>
    Private Sub l_to_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_to.MouseMove, ListBox1.MouseMove
        info.Text = "That shows who the e-mail is for."
    End Sub

    Private Sub c_SendLogo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_SendLogo.MouseMove
        info.Text = "Checking that box will send your logo with the bottom of your e-mail(s)"
    End Sub

    Private Sub p_logo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles p_logo.MouseMove
        info.Text = "That is your current logo image. Click it to change the logo."
    End Sub

    Private Sub c_EmailGroup_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_EmailGroup.MouseMove
        info.Text = "Check that box to e-mail a specific group of clients."
    End Sub

    Private Sub RichTextBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseMove
        info.Text = "Enter your message in that box. Currently your message will be sent as plain text."
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub b_send_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_send.MouseMove
        info.Text = "Sends your message."
    End Sub
End Class
