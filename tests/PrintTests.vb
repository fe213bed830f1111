Imports AutoInvoice_Accountant_2008

''' <summary>
''' Each test runs the program through RunApp. The handlers for forms, page setups and messages are
''' set up before the click that opens the first dialog, and they are listed in the order the
''' dialogs come up.
''' </summary>
Public Class PrintTests
    <Fact>
    Public Sub AReceiptPrintsOnOnePageAndItsEnvelopeToThePickedClient()
        RunApp(Sub()
                   FirstRun()
                   AddClient("alice co", "al@ice.test")
                   AddClient("bob's garage", "bob@garage.test")
                   ' PrinterIdle gives a start time, and PrintedSince later uses it to collect
                   ' only the files printed during this test.
                   Dim start As Date = PrinterIdle()
                   OnForm(Of accounts_payable)(Sub(a)
                                                   a.t_comp_name.Text = "bob"
                                                   a.t_pmt.Text = "12.5"
                                                   a.b_pmt_ok.PerformClick()
                                                   ' The typed "12.5" comes back with a dollar sign and
                                                   ' two decimals, as $12.50.
                                                   Assert.Equal("Amount paid: $12.50", F.receipt.l_amount_paid.Text)
                                                   F.receipt.b_print.PerformClick()
                                                   ' Clearing the name first makes the second "bob" a
                                                   ' real text change, because assigning the same text
                                                   ' again would not raise one, so the client is
                                                   ' matched afresh for the second payment.
                                                   a.t_comp_name.Text = ""
                                                   a.t_comp_name.Text = "bob"
                                                   a.t_pmt.Text = "1"
                                                   a.b_pmt_ok.PerformClick()
                                                   F.receipt.b_print.PerformClick()
                                                   a.b_exit.PerformClick()
                                               End Sub)
                   OnForm(Of receipt)(Sub(r) Assert.False(r.b_email.Visible))
                   ' The page setup and the Yes answer belong to the first receipt's print, and
                   ' the envelope handler follows the Yes.
                   OnPageSetupOK()
                   OnMessage("Yes")
                   ' Clicking the recipient label opens the client search. Picking "alice" there
                   ' puts that client on the envelope in place of the payer the receipt was for.
                   OnForm(Of envelope)(Sub(en) ClickOn(en.l_to1))
                   OnForm(Of search_clients)(Sub(sc)
                                                 sc.t_search_item.Text = "alice"
                                                 sc.b_ok.PerformClick()
                                             End Sub)
                   OnForm(Of envelope)(Sub(en)
                                           Assert.Equal("alice co", en.l_to1.Text)
                                           Assert.Equal("Acme Tools", en.l_from1.Text)
                                           en.b_print.PerformClick()
                                       End Sub)
                   OnPageSetupOK()
                   ' The next receipt's envelope opens as the first one did.
                   OnPageSetupOK()
                   OnMessage("Yes")
                   OnForm(Of envelope)(Sub(en)
                                           Assert.True(en.b_print.Visible)
                                           Assert.Equal(BorderStyle.FixedSingle, en.l_to1.BorderStyle)
                                           en.b_cancel.PerformClick()
                                       End Sub)
                   F.Main.b_accounts_payable.PerformClick()
                   WaitSteps()
                   Dim printed As List(Of String) = PrintedSince(start)
                   ' The three files are the two receipts and the first envelope. The second
                   ' envelope was cancelled, so it adds none.
                   Assert.Equal(3, printed.Count)
                   Assert.All(printed, Sub(pdf) Assert.Equal(1, PageCount(pdf)))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnInvoicePrintsItsCopiesAndIsSaved()
        RunApp(Sub()
                   FirstRun()
                   ' Index 1 in the printouts list gives the two copies counted below.
                   ChangeSettings(Sub(st) st.l_inv_printouts.SelectedIndex = 1)
                   BobBuysAHammer("PO-9")
                   Dim start As Date = PrinterIdle()
                   OnMessage("OK")
                   OnPageSetupOK()
                   F.newinvoice.b_print.PerformClick()
                   WaitSteps()
                   Dim printed As List(Of String) = PrintedSince(start)
                   Assert.Equal(2, printed.Count)
                   ' The page setup's landscape reaches the printed page.
                   Assert.All(printed, Sub(pdf)
                                           ' The PDF is read with a single-byte encoding so its
                                           ' binary streams do not break the text search. MediaBox
                                           ' gives the width before the height, so a landscape
                                           ' page has the first number larger.
                                           Dim box As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(File.ReadAllText(pdf, Text.Encoding.GetEncoding(28591)), "MediaBox \[0 0 (\d+) (\d+)")
                                           Assert.True(CInt(box.Groups(1).Value) > CInt(box.Groups(2).Value))
                                       End Sub)
                   ' Printing also saves the invoice, so the invoice file exists and the invoice
                   ' counter reads 1.
                   Assert.True(File.Exists(DataFile("invoice.ccc")))
                   Assert.Equal(1, inv_nums)
               End Sub)
    End Sub
End Class
