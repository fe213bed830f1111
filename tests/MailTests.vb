Imports AutoInvoice_Accountant_2008

''' <summary>
''' Drives the application through its forms against the local SMTP server from MailServer, checking
''' who each invoice, receipt and group e-mail reaches, what it carries, and what a failed send
''' leaves behind. xUnit builds one MailServer for the whole class and hands it to each test through
''' IClassFixture, so every test shares one maildir. Each test therefore counts the stored messages
''' before sending and compares the count afterwards. Inside RunApp, each test calls FirstRun and
''' then UseMailServer, and registers its OnForm and OnMessage handlers before the click that opens
''' that form or message box.
''' </summary>
Public Class MailTests
    Implements IClassFixture(Of MailServer)
    ''' <summary>
    ''' The fixture's maildir keeps messages from earlier tests in this class, so no test may assume
    ''' it starts empty.
    ''' </summary>
    Private ReadOnly mail As MailServer

    Public Sub New(ByVal server As MailServer)
        mail = server
    End Sub

    ''' <summary>
    ''' Points Settings at localhost on the fixture's port as user "mailer". The default password
    ''' matches the one MailServer gives the server, and any other value makes the send fail, which
    ''' the last test relies on.
    ''' </summary>
    Private Sub UseMailServer(Optional ByVal password As String = "secret")
        ChangeSettings(Sub(st)
                           st.t_smtp.Text = "localhost"
                           st.t_port.Text = mail.Port
                           st.t_username.Text = "mailer"
                           st.t_password.Text = password
                       End Sub)
    End Sub

    <Fact>
    Public Sub AnEmailedInvoiceReachesTheClientWithItsImage()
        RunApp(Sub()
                   FirstRun()
                   UseMailServer()
                   BobBuysAHammer("PO-3")
                   Assert.True(F.newinvoice.b_email.Visible)
                   ' Taken before sending, because the shared maildir may already hold mail from
                   ' other tests.
                   Dim before As Integer = mail.Messages().Count
                   ' The OK answer is registered before the click so that it closes the success
                   ' message raised by the send.
                   OnMessage("OK")
                   F.newinvoice.b_email.PerformClick()
                   WaitSteps()
                   Assert.Equal("The invoice was emailed successfully.", Messages(0))
                   ' Last picks the newest match, since an earlier test may have stored mail for
                   ' bob or PO-3 in the same maildir.
                   Dim sent As String = mail.Messages().Last(Function(m) m.Contains("PO-3") OrElse m.Contains("X-Envelope-To: bob@garage.test"))
                   Assert.Contains("X-Envelope-From: shop@acme.test", sent)
                   Assert.Contains("Subject: Invoice from Acme Tools", sent)
                   Assert.Contains("AIA_Invoice.jpg", sent)
                   ' One more than before proves this click stored exactly one message.
                   Assert.Equal(before + 1, mail.Messages().Count)
                   Assert.Equal(1, inv_nums)
                   ' The e-mail path books the client's lifetime revenue where the clients form reads it.
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "bob"
                                          ' One taxed hammer priced 10 books 10.60. The handler
                                          ' registered here runs when the client profile button
                                          ' below opens the clients form.
                                          Assert.Equal("Total revenue from this client to date: 10.60", c.l_total_client_revenue.Text)
                                          c.b_exit.PerformClick()
                                      End Sub)
                   F.Main.Show()
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
               End Sub)
    End Sub

    <Fact>
    Public Sub AViewedInvoiceIsEmailedAgainToItsClientAndNothingIsBookedAgain()
        ' Sends an invoice saved earlier and opened again, then checks that the resend changes no
        ' stock, count or balance.
        RunApp(Sub()
                   FirstRun()
                   UseMailServer()
                   AddClient("hal's hut", "hal@hut.test")
                   AddItem("Hammer", "H1", "10", "20")
                   StartInvoice("hal", "PO-6")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   ' Saving without sending makes this invoice entry 0 in View Existing Invoice,
                   ' which ViewInvoice selects.
                   F.newinvoice.b_SaveOnly.PerformClick()
                   Dim before As Integer = mail.Messages().Count
                   ViewInvoice(0, Sub(n)
                                      Assert.True(n.b_email.Visible)
                                      OnMessage("OK")
                                      n.b_email.PerformClick()
                                  End Sub)
                   Assert.Equal("The invoice was emailed successfully.", Messages(0))
                   ' Single fails if hal got more than one message, so the resend must go out
                   ' exactly once.
                   Assert.Contains("AIA_Invoice.jpg", mail.Messages().Single(Function(m) m.Contains("X-Envelope-To: hal@hut.test")))
                   Assert.Equal(before + 1, mail.Messages().Count)
                   ' Every figure still matches one sale: inv_nums stays 1, stock goes from 20 to
                   ' 19 for the single hammer, and hal owes 10.60 only once.
                   Assert.Equal(1, inv_nums)
                   Assert.Equal("Current quantity: 19", StockOf("Hammer"))
                   Assert.Equal("This client currently owes: $10.60", Owes("hal"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmailedReceiptComesFromTheBusinessAddress()
        ' Takes a payment of 7 from carl in accounts payable and e-mails the receipt, then checks
        ' its sender, subject and attachment.
        RunApp(Sub()
                   FirstRun()
                   UseMailServer()
                   AddClient("carl's cafe", "carl@cafe.test")
                   Dim before As Integer = mail.Messages().Count
                   OnForm(Of accounts_payable)(Sub(a)
                                                   a.t_comp_name.Text = "carl"
                                                   a.t_pmt.Text = "7"
                                                   a.b_pmt_ok.PerformClick()
                                                   ' The receipt form is open after the payment OK, so
                                                   ' its e-mail button is clicked from inside the
                                                   ' accounts payable handler.
                                                   F.receipt.b_email.PerformClick()
                                                   a.b_exit.PerformClick()
                                               End Sub)
                   ' Any receipt form handled through OnForm here must have its e-mail button
                   ' hidden.
                   OnForm(Of receipt)(Sub(r) Assert.False(r.b_email.Visible))
                   OnMessage("OK")
                   F.Main.b_accounts_payable.PerformClick()
                   WaitSteps()
                   Assert.Equal("The receipt was emailed successfully.", Messages(0))
                   Dim sent As String = mail.Messages().Single(Function(m) m.Contains("X-Envelope-To: carl@cafe.test"))
                   Assert.Contains("X-Envelope-From: shop@acme.test", sent)
                   Assert.Contains("Subject: Receipt from Acme Tools", sent)
                   Assert.Contains("AAReceipt.jpg", sent)
                   Assert.Equal(before + 1, mail.Messages().Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheOwingGroupReachesOnlyClientsWhoOwe()
        ' Of three clients, only dan has a saved invoice, so only dan falls in the group of
        ' clients who owe.
        RunApp(Sub()
                   FirstRun()
                   UseMailServer()
                   AddClient("dan's deli", "dan@deli.test")
                   AddClient("erin's inn", "erin@inn.test")
                   ' Read last by the group lists, a client without an e-mail address does not stop the send.
                   AddClient("gus's gym")
                   AddItem("Hammer", "H1", "10", "20")
                   StartInvoice("dan", "PO-5")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   F.newinvoice.b_SaveOnly.PerformClick()
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "erin"
                                          ' The e-mailer is opened from erin's profile, and the
                                          ' check at 300 shows that erin is still not added to the
                                          ' owing group.
                                          ClickLink(c.EmailClient)
                                      End Sub)
                   OnForm(Of emailer)(Sub(em)
                                          em.c_EmailGroup.Checked = True
                                          em.r_clients_who_owe.Checked = True
                                          ' The list holds only dan: erin owes nothing, and gus
                                          ' has no address, so neither is listed.
                                          Assert.Equal(New Object() {"dan@deli.test"}, em.ListBox1.Items.Cast(Of Object).ToArray())
                                          em.RichTextBox1.Text = "Your balance is due."
                                          em.c_SendLogo.Checked = True
                                          em.b_send.PerformClick()
                                      End Sub)
                   ' Two message boxes follow the send. The test checks only the text of the
                   ' second, through Messages(1).
                   OnMessage("OK")
                   OnMessage("OK")
                   OnForm(Of clients)(Sub(c) c.b_exit.PerformClick())
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   Assert.Equal("The e-mail has been sent successfully.", Messages(1))
                   Dim sent As String = mail.Messages().Single(Function(m) m.Contains("Your balance is due."))
                   Assert.Contains("X-Envelope-To: dan@deli.test", sent)
                   ' The message must not be copied to the client whose profile opened the
                   ' e-mailer.
                   Assert.DoesNotContain("erin@inn.test", sent)
                   Assert.Contains("logo.jpg", sent)
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordEndsInTheFailureMessageAndNothingIsStored()
        ' Three sends fail against the wrong password, and the check at 356 shows that none of
        ' them left a stored message.
        RunApp(Sub()
                   FirstRun()
                   UseMailServer("wrong")
                   AddClient("fay's farm", "fay@farm.test")
                   Dim before As Integer = mail.Messages().Count
                   OnForm(Of accounts_payable)(Sub(a)
                                                   a.t_comp_name.Text = "fay"
                                                   a.t_pmt.Text = "3"
                                                   a.b_pmt_ok.PerformClick()
                                                   F.receipt.b_email.PerformClick()
                                                   ' The receipt is back as it was, without the sending notice.
                                                   Assert.True(F.receipt.b_print.Visible)
                                                   Assert.Null(Shown(Of SendingMail)())
                                                   F.receipt.b_cancel.PerformClick()
                                                   a.b_exit.PerformClick()
                                               End Sub)
                   OnMessage("OK")
                   F.Main.b_accounts_payable.PerformClick()
                   WaitSteps()
                   ' StartsWith because the failure text goes on past this sentence.
                   Assert.StartsWith("There was an error attempting to send the email.", Messages(0))
                   ' No to saving the unsent invoice brings its buttons back.
                   AddItem("Hammer", "H1", "10", "20")
                   StartInvoice("fay", "PO-7")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   ' Answers No when sending this unsaved invoice asks about saving it.
                   OnMessage("No")
                   F.newinvoice.b_email.PerformClick()
                   WaitSteps()
                   Assert.True(F.newinvoice.b_email.Visible)
                   Assert.True(F.newinvoice.b_cancel.Visible)
                   Assert.Null(Shown(Of SendingMail)())
                   ' Answers Yes to the question that cancelling the invoice raises.
                   OnMessage("Yes")
                   F.newinvoice.b_cancel.PerformClick()
                   WaitSteps()
                   ' Without logo.jpg, sending the logo ends in the same message.
                   File.Delete(DataFile("logo.jpg"))
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "fay"
                                          ClickLink(c.EmailClient)
                                      End Sub)
                   OnForm(Of emailer)(Sub(em)
                                          em.RichTextBox1.Text = "Our new logo."
                                          em.c_SendLogo.Checked = True
                                          em.b_send.PerformClick()
                                      End Sub)
                   OnMessage("OK")
                   OnForm(Of clients)(Sub(c) c.b_exit.PerformClick())
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   ' Only the most recent message is checked, since earlier failures also raised
                   ' message boxes.
                   Assert.StartsWith("There was an error attempting to send the email.", Messages(Messages.Count - 1))
                   ' An equal count shows that none of the three failed sends stored a message.
                   Assert.Equal(before, mail.Messages().Count)
               End Sub)
    End Sub
End Class
