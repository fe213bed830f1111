Imports AutoInvoice_Accountant_2008

Public Class MailTests
    Implements IClassFixture(Of MailServer)
    Private ReadOnly mail As MailServer

    Public Sub New(ByVal server As MailServer)
        mail = server
    End Sub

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
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   StartInvoice("bob", "PO-3")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   Assert.True(F.newinvoice.b_email.Visible)
                   Dim before As Integer = mail.Messages().Count
                   OnMessage("OK")
                   F.newinvoice.b_email.PerformClick()
                   WaitSteps()
                   Assert.Equal("The invoice was emailed successfully.", Messages(0))
                   Dim sent As String = mail.Messages().Last(Function(m) m.Contains("PO-3") OrElse m.Contains("X-Envelope-To: bob@garage.test"))
                   Assert.Contains("X-Envelope-From: shop@acme.test", sent)
                   Assert.Contains("AIA_Invoice.jpg", sent)
                   Assert.Equal(before + 1, mail.Messages().Count)
                   Assert.Equal(1, inv_nums)
               End Sub)
    End Sub
End Class
