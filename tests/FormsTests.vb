Imports AutoInvoice_Accountant_2008

''' <summary>The jobs of the main window's forms, and the rules they rest on.</summary>
Public Class ClientTests
    ''' <summary>
    ''' Two clients are added and the order is started by typing only the start of the second name.
    ''' The checks show that the invoice, the ship-to line and the balance all land on the client
    ''' that the typed start matches, not on the first client listed. A one-row invoice for a 10.00
    ''' Hammer owes 10.60, which puts the tax on that row at 0.60.
    ''' </summary>
    <Fact>
    Public Sub CreateOrderBooksTheInvoiceToThatClientAndANewClientStartsAtZero()
        RunApp(Sub()
                   FirstRun()
                   AddClient("alice co", "al@ice.test")
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   ' The work for the clients form is set up first, and the profile button clicked
                   ' below is what brings the form up. WaitSteps then lets the form's steps finish
                   ' before anything is checked.
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "bob"
                                          c.b_create_order.PerformClick()
                                      End Sub)
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   ' The full stored name on the ship-to line shows that the prefix was resolved
                   ' to the second client.
                   Assert.Equal("Ship to: bob's garage", F.newinvoice.l_to.Text)
                   F.newinvoice.t_po.Text = "PO-1"
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   ' Save Only books the invoice and leaves the main window showing, which the
                   ' next assertion checks.
                   F.newinvoice.b_SaveOnly.PerformClick()
                   Assert.True(F.Main.Visible)
                   Assert.Equal("This client currently owes: $10.60", Owes("bob"))
                   ' The first client must not have picked up any part of the invoice that was
                   ' booked to the second.
                   Assert.Equal("This client is paid in full.", Owes("alice"))
                   ' Viewed last, bob's balance and revenue are what a new client must not take.
                   AddClient("carl's cafe")
                   Assert.Equal("This client is paid in full.", Owes("carl"))
               End Sub)
    End Sub

    ''' <summary>
    ''' An edited address, a business-since date and a revenue figure must each survive closing the
    ''' clients form and opening it again. The date is entered under a day-first culture and read
    ''' back under a month-first one.
    ''' </summary>
    <Fact>
    Public Sub AnEditedAddressSinceDateAndRevenueAreKept()
        RunApp(Sub()
                   FirstRun()
                   AddClient("bob's garage", "bob@garage.test")
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "bob"
                                          c.b_edit_client.PerformClick()
                                          c.t_address1.Text = "7 New Rd"
                                          c.b_save.PerformClick()
                                          ' Blanking the name and retyping it reloads the client
                                          ' from what was saved, so the fields shown next come
                                          ' from the store and not from the edit boxes.
                                          c.t_client_name.Text = ""
                                          c.t_client_name.Text = "bob"
                                          ' Entered month first, the date is kept in a day-first locale too.
                                          Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                                          ' Double-clicking the business-since label opens the
                                          ' date editor, which takes month, day and year in
                                          ' separate boxes.
                                          DoubleClickOn(c.l_business_since)
                                          F.AA_clients_editclientbusiness.t_mm.Text = "03"
                                          F.AA_clients_editclientbusiness.t_dd.Text = "25"
                                          F.AA_clients_editclientbusiness.t_yyyy.Text = "2020"
                                          F.AA_clients_editclientbusiness.b_save.PerformClick()
                                          ' The culture goes back to en-US before anything is
                                          ' shown, so month 03, day 25 is expected to read
                                          ' 3/25/2020 in the assertion further down.
                                          Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                                          DoubleClickOn(c.l_total_client_revenue)
                                          ' The revenue is typed with one decimal place; the check
                                          ' below expects it shown with two, as 99.50.
                                          F.AA_clients_editclientrevenue.t_rev.Text = "99.5"
                                          F.AA_clients_editclientrevenue.b_save.PerformClick()
                                          c.b_exit.PerformClick()
                                      End Sub)
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   ' The second pass opens the form fresh, so the address, the date and the
                   ' revenue it shows can only come from what was saved.
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = ""
                                          c.t_client_name.Text = "bob"
                                          Assert.Equal("7 New Rd", c.t_address1.Text.Trim)
                                          Assert.Equal("You have been doing business with this client since: 3/25/2020", c.l_business_since.Text)
                                          Assert.Equal("Total revenue from this client to date: 99.50", c.l_total_client_revenue.Text)
                                          c.b_exit.PerformClick()
                                      End Sub)
                   ' The profile button click opens the form that the queued work just above runs
                   ' on.
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
               End Sub)
    End Sub

    ''' <summary>
    ''' Two invoices of 10.60 each are booked, the first by Save Only and the second by Print.
    ''' Printing the first one again from the viewer must leave the client's revenue at 10.60 +
    ''' 10.60 = 21.20, not 31.80.
    ''' </summary>
    <Fact>
    Public Sub EachSavedInvoiceCountsOnceInTheClientsRevenue()
        RunApp(Sub()
                   FirstRun()
                   BobBuysAHammer("PO-1")
                   F.newinvoice.b_SaveOnly.PerformClick()
                   StartInvoice("bob", "PO-2")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   ' The message answer and the page-setup answer are set up before the print
                   ' click that raises them.
                   OnMessage("OK")
                   OnPageSetupOK()
                   F.newinvoice.b_print.PerformClick()
                   WaitSteps()
                   ' Printed again from the viewer, the first invoice adds nothing.
                   ViewInvoice(0, Sub(n)
                                      OnMessage("OK")
                                      OnPageSetupOK()
                                      n.b_print.PerformClick()
                                  End Sub)
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "bob"
                                          ' 10.60 + 10.60 = 21.20. The reprint from the viewer
                                          ' added nothing to this figure.
                                          Assert.Equal("Total revenue from this client to date: 21.20", c.l_total_client_revenue.Text)
                                          c.b_exit.PerformClick()
                                      End Sub)
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
               End Sub)
    End Sub

    ''' <summary>
    ''' Removing the first client shortens the list by one. The invoice must still be booked to the
    ''' client picked by name, not to whichever client now sits at the removed position.
    ''' </summary>
    <Fact>
    Public Sub AfterARemovalTheInvoiceStillGoesToThePickedClient()
        RunApp(Sub()
                   FirstRun()
                   AddClient("alice co", "al@ice.test")
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "alice"
                                          ' Remove is clicked and then the form is closed; the
                                          ' answers it asks for are set up next, before the click
                                          ' that opens the form.
                                          c.b_remove_client.PerformClick()
                                          c.b_exit.PerformClick()
                                      End Sub)
                   ' Two answers in this order: Yes to confirm the removal, then OK to the notice
                   ' that follows it.
                   OnMessage("Yes")
                   OnMessage("OK")
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   StartInvoice("bob", "PO-1")
                   ' The address line must be the one stored for the second client, not the
                   ' removed client's.
                   Assert.Equal("2 Oak Rd", F.newinvoice.l_to1.Text)
                   Assert.Equal("Ship to: bob's garage", F.newinvoice.l_to.Text)
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   F.newinvoice.b_SaveOnly.PerformClick()
                   ' The whole 10.60 is owed by the second client, the same as when nothing was
                   ' removed.
                   Assert.Equal("This client currently owes: $10.60", Owes("bob"))
               End Sub)
    End Sub
End Class

Public Class InventoryTests
    ''' <summary>
    ''' The inventory form refuses a save with no quantity and a non-numeric cost. A stock of 3
    ''' under a trigger of 5 is listed as low, and adding 5 clears the warning. A name that only
    ''' begins an existing item's name makes a separate item.
    ''' </summary>
    <Fact>
    Public Sub AddingWithABlankQuantityGivesTheMessageAndLowStockIsWarned()
        RunApp(Sub()
                   FirstRun()
                   F.Main.b_inventory.PerformClick()
                   With F.inventory
                       ' The text in the search box when Add is clicked becomes the new item's
                       ' name.
                       .t_search_item.Text = "Nails"
                       .b_add.PerformClick()
                       .t_NewItemNumber.Text = "N1"
                       .t_unit_price.Text = "1"
                       .t_cost_per.Text = "0.5"
                       .t_inv_trigger.Text = "5"
                       OnMessage("OK")
                       ' No quantity has been entered, so the save raises the message that the OK
                       ' above answers.
                       .b_save.PerformClick()
                       WaitSteps()
                       ' Index 0 is the first message of this run, the one raised by the save.
                       Assert.StartsWith("You must add to or set a value for inventory quantity.", Messages(0))
                       ' A cost that is not a number is refused while the price is empty too.
                       .t_unit_price.Text = ""
                       OnMessage("OK")
                       ' The refusal comes from typing the cost, not from a save, so WaitSteps
                       ' follows the typing itself.
                       .t_cost_per.Text = "x"
                       WaitSteps()
                       .t_unit_price.Text = "1"
                       .t_cost_per.Text = "0.5"
                       ' The quantity is given through the add box; with nothing stored yet, 3
                       ' added gives a quantity of 3.
                       .t_add_inventory.Text = "3"
                       .b_save.PerformClick()
                       .b_exit.PerformClick()
                   End With
                   Assert.Equal("Current quantity: 3", StockOf("Nails"))
                   F.Main.b_inventory.PerformClick()
                   ' 3 is below the trigger of 5, so opening inventory lists Nails in the warning
                   ' window. Items are trimmed before they are compared.
                   Assert.Equal(New Object() {"Nails"}, F.InventoryWarning.ListBox1.Items.Cast(Of Object).Select(Function(i) CStr(i).Trim).ToArray())
                   With F.inventory
                       .t_search_item.Text = "Nails"
                       .b_edit.PerformClick()
                       ' With Add checked, the 5 goes on top of the stored 3, which makes 8 and
                       ' not 5.
                       .r_add.Checked = True
                       .t_add_inventory.Text = "5"
                       .t_unit_price.Text = "1.25"
                       .b_save.PerformClick()
                       .b_exit.PerformClick()
                   End With
                   Assert.Equal("Current quantity: 8", StockOf("Nails"))
                   F.Main.b_inventory.PerformClick()
                   ' 8 is above the trigger of 5, so the warning list is empty this time.
                   Assert.Empty(F.InventoryWarning.ListBox1.Items)
                   F.inventory.b_exit.PerformClick()
                   ' A name that only starts an existing one is a new item.
                   AddItem("Nail", "N2", "2", "9", warnAt:="0")
                   Assert.Equal("Current quantity: 9", StockOf("Nail"))
               End Sub)
    End Sub
End Class

Public Class InvoiceBuildingTests
    <Fact>
    Public Sub VoidingARowKeepsEachRowsStockRecord()
        RunApp(Sub()
                   FirstRun()
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   AddItem("Saw", "S1", "20", "30")
                   StartInvoice("bob", "PO-1")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   PickItem(F.newinvoice.l_d2, "Saw")
                   ' Yes answers the confirmation raised by the Void button in the quantity
                   ' dialog.
                   OnMessage("Yes")
                   ClickOn(F.newinvoice.l_q1)
                   F.quantity.b_void.PerformClick()
                   WaitSteps()
                   ' After the void the rows close up, so the Saw is now shown in row 1.
                   Assert.Equal("Saw", F.newinvoice.l_d1.Text)
                   F.newinvoice.b_SaveOnly.PerformClick()
                   ' The voided Hammer row takes nothing from stock.
                   Assert.Equal("Current quantity: 20", StockOf("Hammer"))
                   Assert.Equal("Current quantity: 29", StockOf("Saw"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Worked totals at the tax rate implied above (10.00 taxed is 10.60). Three Hammers at 10 come
    ''' to 31.80, and the untaxed Labour row at 40 brings the total to 71.80. At a price of 8 the
    ''' Hammer row is 24 + 1.44 = 25.44, so the total is 65.44. Two Labour at 40 make 80, for
    ''' 105.44.
    ''' </summary>
    <Fact>
    Public Sub ChangingQuantityAndPriceReworksTheTotalAndSaveBooksThem()
        RunApp(Sub()
                   FirstRun()
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   AddItem("Labour", "L1", "40", "20", taxed:=False)
                   StartInvoice("bob", "PO-1")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   ' Each row keeps its own tax, whatever was picked or changed last.
                   PickItem(F.newinvoice.l_d2, "Labour")
                   ClickOn(F.newinvoice.l_q1)
                   ' Only whole quantities from 1 to 32767 are taken.
                   For Each refused As String In New String() {"2.5", "99999999999"}
                       F.quantity.t_quantity.Text = refused
                       OnMessage("OK")
                       F.quantity.b_ok.PerformClick()
                       WaitSteps()
                   Next
                   F.quantity.t_quantity.Text = "3"
                   F.quantity.b_ok.PerformClick()
                   ' 3 × 10.00 = 30.00, plus 1.80 tax, is 31.80; with the untaxed 40.00 Labour row
                   ' the total is 71.80.
                   Assert.Equal("$71.80", F.newinvoice.l_total9.Text)
                   ' The new-price work is set up before the price label of row 1 is clicked to
                   ' open the dialog.
                   OnForm(Of newprice)(Sub(np)
                                           np.t_newprice.Text = "8"
                                           np.b_ok.PerformClick()
                                       End Sub)
                   ClickOn(F.newinvoice.l_p1)
                   WaitSteps()
                   ' 3 × 8 = 24.00, plus 1.44 tax, is 25.44; with 40.00 for Labour the total is
                   ' 65.44.
                   Assert.Equal("$65.44", F.newinvoice.l_total9.Text)
                   ClickOn(F.newinvoice.l_q2)
                   F.quantity.t_quantity.Text = "2"
                   F.quantity.b_ok.PerformClick()
                   ' Labour at 2 × 40 = 80.00 with no tax, so 25.44 + 80.00 = 105.44.
                   Assert.Equal("$105.44", F.newinvoice.l_total9.Text)
                   F.newinvoice.b_SaveOnly.PerformClick()
                   ' The saved invoice takes the final quantity of 3 from the Hammer stock of 20,
                   ' leaving 17.
                   Assert.Equal("Current quantity: 17", StockOf("Hammer"))
                   Assert.Equal("This client currently owes: $105.44", Owes("bob"))
               End Sub)
    End Sub

    ''' <summary>
    ''' No Tax on the only row and a renamed optional field are both checked, first on the open
    ''' invoice and then again on the saved one shown in the viewer.
    ''' </summary>
    <Fact>
    Public Sub NoTaxOnARowAndRenamedFieldsShowOnTheInvoice()
        RunApp(Sub()
                   FirstRun()
                   BobBuysAHammer("PO-1")
                   ClickOn(F.newinvoice.l_t1)
                   F.tax.b_notax.PerformClick()
                   ' With no tax on the row, the 10.00 Hammer totals 10.00 instead of 10.60.
                   Assert.Equal("$0.00", F.newinvoice.l_t1.Text)
                   Assert.Equal("$10.00", F.newinvoice.l_total9.Text)
                   ' Double-clicking the optional field's heading opens the rename dialog; its OK
                   ' raises a message that is answered just below.
                   DoubleClickOn(F.newinvoice.l_option2)
                   F.rename_inv_items.t_optional2.Text = "Job"
                   OnMessage("OK")
                   F.rename_inv_items.b_ok.PerformClick()
                   WaitSteps()
                   Assert.Equal("Job", F.newinvoice.l_option2.Text)
                   F.newinvoice.b_SaveOnly.PerformClick()
                   Assert.Equal("This client currently owes: $10.00", Owes("bob"))
                   ' Viewed, the invoice is as it was saved: the row untaxed, the field renamed.
                   ViewInvoice(0, Sub(n)
                                      Assert.Equal("Job", n.l_option2.Text)
                                      Assert.Equal("$10.00", n.l_total9.Text)
                                      n.b_cancel.PerformClick()
                                  End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' Two rows are set up, a taxed Hammer and an untaxed Labour. The tax dialog must judge each
    ''' row by its own taxed setting, not by the item that was picked last.
    ''' </summary>
    <Fact>
    Public Sub TheTaxDialogWarnsOnAnUntaxedRowOnly()
        RunApp(Sub()
                   FirstRun()
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   AddItem("Labour", "L1", "40", "20", taxed:=False)
                   StartInvoice("bob", "PO-1")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   PickItem(F.newinvoice.l_d2, "Labour")
                   ' The taxed row takes a new rate without the warning, though Labour was picked last.
                   ClickOn(F.newinvoice.l_t1)
                   F.tax.t_tax.Text = "8"
                   OnMessage("OK")
                   F.tax.b_ok.PerformClick()
                   WaitSteps()
                   ' 8% of the 10.00 Hammer gives 0.80 tax on row 1.
                   Assert.Equal("$0.80", F.newinvoice.l_t1.Text)
                   ' The untaxed row warns, and No leaves it untaxed.
                   ClickOn(F.newinvoice.l_t2)
                   F.tax.t_tax.Text = "8"
                   OnMessage("No")
                   F.tax.b_ok.PerformClick()
                   WaitSteps()
                   ' The warning is the last message of the run, raised by the untaxed row only.
                   Assert.Equal("You are adding tax to a non-taxable item. Are you sure?", Messages(Messages.Count - 1))
                   ' No was the answer, so row 2 keeps no tax even though 8 was entered.
                   Assert.Equal("$0.00", F.newinvoice.l_t2.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Cancelling a started invoice must book nothing: no invoice file is written, stock is not
    ''' taken and nothing is owed.
    ''' </summary>
    <Fact>
    Public Sub CancelBooksNothing()
        RunApp(Sub()
                   FirstRun()
                   BobBuysAHammer("PO-1")
                   ' Yes answers the cancel confirmation.
                   OnMessage("Yes")
                   F.newinvoice.b_cancel.PerformClick()
                   WaitSteps()
                   Assert.False(File.Exists(DataFile("invoice.ccc")))
                   Assert.Equal("Current quantity: 20", StockOf("Hammer"))
                   Assert.Equal("This client is paid in full.", Owes("bob"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Two 10.00 items total 21.20. Picking an item with no stock in row 2 takes that row's 10.60
    ''' off the total, leaving 10.60. Filling rows 2 to 9 then brings nine rows to 9 × 10.60 =
    ''' 95.40, which includes row 9.
    ''' </summary>
    <Fact>
    Public Sub AShortStockPickAndRowNineReworkTheInvoiceTotal()
        RunApp(Sub()
                   FirstRun()
                   isreg1 = True
                   isreg2 = True
                   AddClient("bob's garage", "bob@garage.test")
                   For i As Integer = 1 To 9
                       AddItem("Item " & i, "I" & i, "10", "20")
                   Next
                   ' The Drill is stocked at 0, so picking it runs into the out-of-stock case.
                   AddItem("Drill", "D1", "50", "0")
                   ' Without a saved logo the invoice still opens.
                   File.Delete(DataFile("logo.jpg"))
                   StartInvoice("bob", "PO-1")
                   PickItem(F.newinvoice.l_d1, "Item 1")
                   PickItem(F.newinvoice.l_d2, "Item 2")
                   ' 2 × 10.60 = 21.20.
                   Assert.Equal("$21.20", F.newinvoice.l_total9.Text)
                   ' A drill out of stock takes row 2's place: the row's old total goes with it.
                   OnMessage("OK")
                   ' OK answers the stock message; the item search stays open afterwards and is
                   ' cancelled next.
                   PickItem(F.newinvoice.l_d2, "Drill")
                   WaitSteps()
                   F.search_inv.b_cancel.PerformClick()
                   ' Only row 1 remains in the total: 10.60.
                   Assert.Equal("$10.60", F.newinvoice.l_total9.Text)
                   ' Row 9, which has no total of its own, counts in the invoice total.
                   Dim rows As Label() = {F.newinvoice.l_d2, F.newinvoice.l_d3, F.newinvoice.l_d4, F.newinvoice.l_d5, F.newinvoice.l_d6, F.newinvoice.l_d7, F.newinvoice.l_d8, F.newinvoice.l_d9}
                   ' Each Item i goes into its own row i, taken from the label array at position i
                   ' − 2.
                   For i As Integer = 2 To 9
                       PickItem(rows(i - 2), "Item " & i)
                   Next
                   ' Nine rows at 10.60 each make 95.40, so row 9's amount is counted.
                   Assert.Equal("$95.40", F.newinvoice.l_total9.Text)
                   F.newinvoice.b_SaveOnly.PerformClick()
                   Assert.Equal("This client currently owes: $95.40", Owes("bob"))
               End Sub)
    End Sub
End Class

Public Class SettingsTests
    ''' <summary>
    ''' A reminder is set, then the settings are saved with a new tax rate and a new optional field.
    ''' The second run opens the same data folder and checks that the tax, the optional field, the
    ''' business profile and the reminder all came through.
    ''' </summary>
    <Fact>
    Public Sub SavingSettingsKeepsTheProfileAndReminders()
        RunApp(Sub()
                   FirstRun()
                   isreg1 = True
                   isreg2 = True
                   ClickLink(F.Main.LinkLabel1)
                   ' The reminder is dated three days ahead, so it is not yet due in either run.
                   F.schedules.DateTimePicker1.Value = Date.Today.AddDays(3)
                   ClickOn(F.schedules.v1)
                   F.EditSchedule.TextBox1.Text = "Pay the rent"
                   F.EditSchedule.save_sch.PerformClick()
                   ' The settings are saved after the reminder, so the reminder must survive that
                   ' save.
                   ChangeSettings(Sub(st)
                                      st.t_tax.Text = "8"
                                      st.t_optional1.Text = "Thanks!"
                                  End Sub)
                   ClickLink(F.Main.LinkLabel1)
                   Assert.Equal("Pay the rent", F.schedules.TextBox1.Text.Trim)
               End Sub)
        ' Because keepFolder is passed, this run starts from the files the first run left behind.
        RunApp(Sub()
                   LaterStart()
                   ' The 8 entered in settings comes back in the loaded tax value.
                   Assert.Equal(8D, taxes)
                   Assert.Equal("shop@acme.test", cemail.Trim)
                   OnForm(Of settings)(Sub(st)
                                           Assert.Equal("Thanks!", st.t_optional1.Text)
                                           st.b_cancel.PerformClick()
                                       End Sub)
                   ' The settings button opens the form whose checks were queued just above.
                   F.Main.b_settings.PerformClick()
                   OnForm(Of profile)(Sub(p)
                                          Assert.Equal("555-0100", p.t_phone.Text)
                                          Assert.Equal("shop@acme.test", p.t_email.Text)
                                          p.b_ok.PerformClick()
                                      End Sub)
                   ' The business profile button opens the profile form queued just above, so the
                   ' phone and email come from the saved profile.
                   F.Main.b_business_profile.PerformClick()
                   WaitSteps()
               End Sub, keepFolder:=True)
    End Sub
End Class

Public Class UserTests
    ''' <summary>
    ''' Three runs share one data folder. The first adds an employee and is refused when it tries to
    ''' demote the only admin. The second logs in as the employee and finds the admin buttons
    ''' disabled. The third fails to remove the admin, removes the employee, and finds the
    ''' employee's login refused.
    ''' </summary>
    <Fact>
    Public Sub AnAddedEmployeeLogsInWithoutAdminButtonsTheLastAdminStaysAndARemovedUserIsRefused()
        RunApp(Sub()
                   FirstRun()
                   OnForm(Of users)(Sub(u)
                                        ' The name typed before Add User becomes the new user's
                                        ' name; the username and password are filled in after it.
                                        u.t_e_name.Text = "Bo Clerk"
                                        u.b_add_user.PerformClick()
                                        u.t_e_username.Text = "bo"
                                        u.t_e_password.Text = "pw2"
                                        u.b_save.PerformClick()
                                        ' Making the only admin an employee is refused.
                                        u.t_e_name.Text = "Ann"
                                        u.b_edit_user.PerformClick()
                                        u.o_employee.Checked = True
                                        u.b_save.PerformClick()
                                        u.b_exit.PerformClick()
                                    End Sub)
                   ' OK answers the only-administrator message raised by the refused edit.
                   OnMessage("OK")
                   F.Main.b_users.PerformClick()
                   WaitSteps()
                   ' Index 0 shows that the refused demotion raised the first message of the run.
                   Assert.StartsWith("You would appear to be the only administrator", Messages(0))
               End Sub)
        ' This run signs in with the employee's username and password.
        RunApp(Sub()
                   LaterStart("bo", "pw2")
                   Assert.Equal("Bo Clerk", F.Main.l_cusername.Text)
                   ' Both the users button and the inventory button are disabled for the employee.
                   Assert.False(F.Main.b_users.Enabled)
                   Assert.False(F.Main.b_inventory.Enabled)
               End Sub, keepFolder:=True)
        ' This run uses the default login, under which the users button is enabled.
        RunApp(Sub()
                   LaterStart()
                   Assert.True(F.Main.b_users.Enabled)
                   OnForm(Of users)(Sub(u)
                                        ' The only administrator cannot be removed either.
                                        u.t_e_name.Text = "Ann"
                                        ' The first removal is refused with a message. The second
                                        ' asks Yes and then shows OK. The three answers below are
                                        ' set up in that order.
                                        u.b_remove_user.PerformClick()
                                        u.t_e_name.Text = "Bo"
                                        u.b_remove_user.PerformClick()
                                    End Sub)
                   OnMessage("OK")
                   OnMessage("Yes")
                   OnMessage("OK")
                   F.Main.b_users.PerformClick()
                   WaitSteps()
                   ' Yes answers the prompt the login button raises before the login form appears.
                   OnMessage("Yes")
                   OnForm(Of loginall)(Sub(l)
                                           l.t_username.Text = "bo"
                                           l.t_password.Text = "pw2"
                                           l.b_ok.PerformClick()
                                           ' The removed employee's username and password give
                                           ' Invalid, and the label is made visible.
                                           Assert.Equal("Invalid", l.l_access_status.Text)
                                           Assert.True(l.l_access_status.Visible)
                                           l.t_username.Text = "admin"
                                           l.t_password.Text = "pw"
                                           l.b_ok.PerformClick()
                                       End Sub)
                   F.Main.b_login.PerformClick()
                   WaitSteps()
                   ' Index 0 is the message from the refused removal of the admin, the first of
                   ' this run.
                   Assert.StartsWith("You would appear to be the only administrator", Messages(0))
               End Sub, keepFolder:=True)
        ' Nothing of the removed user is kept.
        Assert.DoesNotContain("pw2", Text.Encoding.ASCII.GetString(File.ReadAllBytes(DataFile("users.ccc"))))
    End Sub
End Class

Public Class RevenueTests
    ''' <summary>
    ''' A sale of 10.60 and a refund of 4 show in the revenue window. An expense of 100 is added to
    ''' quarter 4, edited to 80 and then removed. Each time, the quarter's total expense moves by
    ''' the change in the amount.
    ''' </summary>
    <Fact>
    Public Sub TheQuarterShowsSalesARefundAndAnExpenseThatCanBeEditedAndRemoved()
        RunApp(Sub()
                   FirstRun()
                   BobBuysAHammer("PO-1")
                   F.newinvoice.b_SaveOnly.PerformClick()
                   OnForm(Of accounts_payable)(Sub(a)
                                                   a.t_comp_name.Text = "bob"
                                                   ' The refund is given on the accounts payable form
                                                   ' for the client found by name.
                                                   a.t_clnt_refund.Text = "4"
                                                   a.b_refund_ok.PerformClick()
                                                   a.b_exit.PerformClick()
                                               End Sub)
                   F.Main.b_accounts_payable.PerformClick()
                   WaitSteps()
                   F.Main.b_view_company_revenue.PerformClick()
                   With F.BusinessRevenue
                       ' The sale of 10.60 shows as both total cash and all cash.
                       Assert.Equal("$10.60", .t_totalCash.Text)
                       Assert.Equal("$10.60", .t_AllCash.Text)
                       Assert.Equal("$4.00", .t_TotalRefunds.Text)
                       ' The quarter button is checked and then clicked, so that its handler loads
                       ' quarter 4.
                       .r_q4.Checked = True
                       ClickOn(.r_q4)
                       .t_ExpDesc.Text = "Rent"
                       .t_AddExp.Text = "100"
                       .b_ok.PerformClick()
                       Assert.Contains("Rent", .l_expense.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                       ' 102.00 is the 100 entered plus 2.00 already counted in quarter 4.
                       Assert.Equal("$102.00", .t_q4_AddExp.Text)
                       .l_expense.SelectedIndex = 0
                       .b_Edit.PerformClick()
                       .t_AddExp.Text = "80"
                       .b_ok.PerformClick()
                       ' After the edit the total is 80 + 2.00 = 82.00; the amount was
                       ' overwritten, not added a second time.
                       Assert.Equal("$82.00", .t_q4_AddExp.Text)
                       .l_expense.SelectedIndex = 0
                       OnMessage("Yes")
                       ' Yes answers the remove confirmation; with the one expense removed, the
                       ' list is empty.
                       .b_remove.PerformClick()
                       WaitSteps()
                       Assert.Empty(.l_expense.Items)
                   End With
               End Sub)
    End Sub
End Class

Public Class ExpenseTests
    ''' <summary>
    ''' Expenses belong to the quarter that is picked when OK is clicked. A name that only begins
    ''' another name is kept as its own expense. A quarter holds 50 expenses, and the 51st is
    ''' refused without spilling into the next quarter.
    ''' </summary>
    <Fact>
    Public Sub ExpensesStayInTheirQuarterOfFiftyWhateverTheirNames()
        RunApp(Sub()
                   FirstRun()
                   F.Main.b_view_company_revenue.PerformClick()
                   With F.BusinessRevenue
                       .r_q1.Checked = True
                       ClickOn(.r_q1)
                       .t_ExpDesc.Text = "Rental"
                       .t_AddExp.Text = "100"
                       ' The quarter was checked and clicked first, so this 100 goes into quarter
                       ' 1.
                       .b_ok.PerformClick()
                       ' A name that starts an existing one is an expense of its own.
                       .t_ExpDesc.Text = "Rent"
                       .t_AddExp.Text = "50"
                       .b_ok.PerformClick()
                       ' With another quarter picked since, Edit has nothing to overwrite: OK adds there.
                       .l_expense.SelectedIndex = .l_expense.Items.IndexOf("Rental")
                       .r_q2.Checked = True
                       ClickOn(.r_q2)
                       .b_Edit.PerformClick()
                       .t_ExpDesc.Text = "Phone"
                       .t_AddExp.Text = "30"
                       .b_ok.PerformClick()
                       ' Only Phone is in quarter 2, so the edit did not move or change Rental.
                       Assert.Equal(New Object() {"Phone"}, .l_expense.Items.Cast(Of Object).ToArray())
                       .r_q1.Checked = True
                       ClickOn(.r_q1)
                       ' Both quarter 1 expenses are still there, listed Rent before Rental even
                       ' though Rental was entered first.
                       Assert.Equal(New Object() {"Rent", "Rental"}, .l_expense.Items.Cast(Of Object).ToArray())
                       ' An amount that is not a number is refused.
                       .t_ExpDesc.Text = "Gas"
                       ' abc is not a number, so Gas is refused; the OK answers that message, and
                       ' quarter 1 still holds two expenses.
                       .t_AddExp.Text = "abc"
                       OnMessage("OK")
                       .b_ok.PerformClick()
                       WaitSteps()
                       ' A quarter holds 50 expenses; the 51st is refused and the next quarter is untouched.
                       For i As Integer = 3 To 50
                           .t_ExpDesc.Text = "Bill " & i
                           .t_AddExp.Text = "1"
                           .b_ok.PerformClick()
                       Next
                       .t_ExpDesc.Text = "Bill 51"
                       .t_AddExp.Text = "1"
                       OnMessage("OK")
                       .b_ok.PerformClick()
                       WaitSteps()
                       ' The refused 51st leaves quarter 1 at exactly 50.
                       Assert.Equal(50, .l_expense.Items.Count)
                       .r_q2.Checked = True
                       ClickOn(.r_q2)
                       ' Quarter 2 still holds only Phone after quarter 1 filled up.
                       Assert.Equal(New Object() {"Phone"}, .l_expense.Items.Cast(Of Object).ToArray())
                   End With
               End Sub)
    End Sub
End Class

Public Class AccountsPayableTests
    ''' <summary>
    ''' A payment of 20 from a client who owes nothing leaves 20.00 in credit. A note and a flagged
    ''' status are saved and then shown on the clients form, where a flagged client cannot be
    ''' ordered for. A client added after the flagged one is not flagged.
    ''' </summary>
    <Fact>
    Public Sub APaymentTheMiscNoteAndAFlaggedStatusAreKept()
        RunApp(Sub()
                   FirstRun()
                   AddClient("bob's garage", "bob@garage.test")
                   OnForm(Of accounts_payable)(Sub(a)
                                                   a.t_comp_name.Text = "bob"
                                                   a.t_pmt.Text = "20"
                                                   a.b_pmt_ok.PerformClick()
                                                   ' Nothing was owed, so the whole 20 shows on the
                                                   ' receipt as credit.
                                                   Assert.Equal("You now have $20.00 credit.", F.receipt.l_owed.Text)
                                                   F.receipt.b_cancel.PerformClick()
                                                   ' Blanking the name and retyping it reloads the
                                                   ' client between each save, so each step works on
                                                   ' the stored record.
                                                   a.t_comp_name.Text = ""
                                                   a.t_comp_name.Text = "bob"
                                                   a.t_misc_info.Text = "Pays by check"
                                                   a.b_misc.PerformClick()
                                                   a.t_comp_name.Text = ""
                                                   a.t_comp_name.Text = "bob"
                                                   a.b_st_flagged.PerformClick()
                                                   a.b_exit.PerformClick()
                                               End Sub)
                   ' One Yes is set up for the single confirmation raised inside the form's steps.
                   OnMessage("Yes")
                   F.Main.b_accounts_payable.PerformClick()
                   WaitSteps()
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "bob"
                                          Assert.Equal("Pays by check", c.l_misc.Text.Trim)
                                          ' The flagged status shows in crimson, and Create Order
                                          ' is hidden for that client.
                                          Assert.Equal(Color.Crimson, c.l_st_flagged.ForeColor)
                                          Assert.False(c.b_create_order.Visible)
                                          ' A client added after the flagged one is good.
                                          c.t_client_name.Text = "carl"
                                          ' The name typed before Add Client becomes the new
                                          ' client; reloading it shows Create Order again, so the
                                          ' flag was not carried over.
                                          c.b_add_client.PerformClick()
                                          c.b_save.PerformClick()
                                          c.t_client_name.Text = ""
                                          c.t_client_name.Text = "carl"
                                          Assert.True(c.b_create_order.Visible)
                                          c.b_exit.PerformClick()
                                      End Sub)
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
               End Sub)
    End Sub
End Class

Public Class ProfileTests
    ''' <summary>
    ''' The business name and phone are edited and must show on the main window and, after a
    ''' restart, on a payment receipt. Cancel, and a logo pick that is cancelled, must each close
    ''' the profile and leave the main window up.
    ''' </summary>
    <Fact>
    Public Sub TheBusinessNameAndPhoneAreKeptAndShown()
        RunApp(Sub()
                   FirstRun()
                   OnForm(Of profile)(Sub(p)
                                          Assert.Equal("Acme Tools", p.t_company_name.Text)
                                          p.t_company_name.Text = "Acme Hardware"
                                          p.t_phone.Text = "555-0111"
                                          p.b_ok.PerformClick()
                                      End Sub)
                   ' Clicking the business name label on the main window opens the profile whose
                   ' work was queued above.
                   ClickOn(F.Main.Label1)
                   WaitSteps()
                   Assert.Equal("Acme Hardware", F.Main.Label1.Text)
                   ' Cancel closes the profile, and the program goes on.
                   OnForm(Of profile)(Sub(p) p.b_cancel.PerformClick())
                   F.Main.b_business_profile.PerformClick()
                   WaitSteps()
                   Assert.True(F.Main.Visible)
                   ' A logo picked and saved, then a cancelled pick: the profile closes as with none.
                   Dim picked As String = Path.Combine(Folder, "new logo.jpg")
                   Using b As New Bitmap(8, 8)
                       b.Save(picked, Imaging.ImageFormat.Jpeg)
                   End Using
                   OnForm(Of profile)(Sub(p)
                                          ClickOn(p.p_logo)
                                          p.b_ok.PerformClick()
                                      End Sub)
                   ' The Open dialog is answered with the picked file's path, which the profile
                   ' then saves as logo.jpg.
                   OnDialog("Open", picked)
                   F.Main.b_business_profile.PerformClick()
                   WaitSteps()
                   ' A width of 8 shows that the saved logo is the picked image.
                   Using saved As Image = Image.FromFile(DataFile("logo.jpg"))
                       Assert.Equal(8, saved.Width)
                   End Using
                   OnForm(Of profile)(Sub(p) ClickOn(p.p_logo))
                   ' This time the file dialog is cancelled, and the profile must close as it
                   ' would with no logo picked.
                   OnDialog("Cancel")
                   F.Main.b_business_profile.PerformClick()
                   WaitSteps()
                   Assert.True(F.Main.Visible)
               End Sub)
        ' The restarted run reads the edited name, then makes a payment so that the receipt shows
        ' the saved name and phone.
        RunApp(Sub()
                   LaterStart()
                   Assert.Equal("Acme Hardware", F.Main.Label1.Text)
                   AddClient("bob's garage")
                   OnForm(Of accounts_payable)(Sub(a)
                                                   a.t_comp_name.Text = "bob"
                                                   a.t_pmt.Text = "5"
                                                   a.b_pmt_ok.PerformClick()
                                                   Assert.Equal("Acme Hardware", F.receipt.l_company_name.Text)
                                                   Assert.Equal("555-0111", F.receipt.l_phone.Text)
                                                   F.receipt.b_cancel.PerformClick()
                                                   a.b_exit.PerformClick()
                                               End Sub)
                   F.Main.b_accounts_payable.PerformClick()
                   WaitSteps()
               End Sub, keepFolder:=True)
    End Sub
End Class

Public Class ScheduleTests
    ''' <summary>
    ''' A due reminder is saved and then deleted in the edit form. The slot must read nothing set,
    ''' the timer must show no notice, and after a restart the slot must still be unset.
    ''' </summary>
    <Fact>
    Public Sub ADueReminderDeletedInEditScheduleIsNotShownAndStaysUnset()
        RunApp(Sub()
                   FirstRun()
                   isreg1 = True
                   isreg2 = True
                   ClickLink(F.Main.LinkLabel1)
                   ' Both pickers are set to today, so the reminder is due at once.
                   F.schedules.DateTimePicker1.Value = Date.Today
                   F.schedules.DateTimePicker2.Value = Date.Today
                   ' Slot v2 feeds TextBox2, which is the box checked after the save and after the
                   ' delete.
                   ClickOn(F.schedules.v2)
                   F.EditSchedule.TextBox1.Text = "Order nails"
                   F.EditSchedule.save_sch.PerformClick()
                   ClickLink(F.Main.LinkLabel1)
                   Assert.Equal("Order nails", F.schedules.TextBox2.Text.Trim)
                   ClickOn(F.schedules.v2)
                   Assert.Equal("Order nails", F.EditSchedule.TextBox1.Text)
                   ' Delete empties the slot right away, before the schedules window is closed.
                   F.EditSchedule.delete_sch.PerformClick()
                   Assert.Equal("nothing set", F.schedules.TextBox2.Text)
                   F.schedules.b_exit.PerformClick()
                   ' One timer tick runs after the delete, and no notice form is found.
                   TickOf(F.Main.Timer1)
                   Assert.Null(Shown(Of ScheduleNotice)())
               End Sub)
        ' The second run reopens the same data to check that the deletion was saved.
        RunApp(Sub()
                   LaterStart()
                   isreg1 = True
                   isreg2 = True
                   ClickLink(F.Main.LinkLabel1)
                   Assert.Equal("nothing set", F.schedules.TextBox2.Text)
               End Sub, keepFolder:=True)
    End Sub

    ''' <summary>
    ''' Two reminders are saved, both for 23:59:59: one dated today in v1 and one dated yesterday in
    ''' v2. Yesterday's comes up at once as a notice, while today's has not yet come due.
    ''' </summary>
    <Fact>
    Public Sub AReminderFromAnEarlierDayShowsAtOnceAndOneLaterTodayWaits()
        RunApp(Sub()
                   FirstRun()
                   isreg1 = True
                   isreg2 = True
                   For Each day As Date In New Date() {Date.Today, Date.Today.AddDays(-1)}
                       ClickLink(F.Main.LinkLabel1)
                       F.schedules.DateTimePicker1.Value = day
                       ' 86399 seconds after midnight is 23:59:59 today, the last second of the
                       ' day.
                       F.schedules.DateTimePicker2.Value = Date.Today.AddSeconds(86399)
                       ' Today's reminder goes in v1 and yesterday's in v2.
                       ClickOn(If(day = Date.Today, F.schedules.v1, F.schedules.v2))
                       F.EditSchedule.TextBox1.Text = "Due " & day.ToShortDateString
                       F.EditSchedule.save_sch.PerformClick()
                   Next
                   ' The notice shows the text of yesterday's reminder.
                   OnForm(Of ScheduleNotice)(Sub(n)
                                                 Assert.Equal("Due " & Date.Today.AddDays(-1).ToShortDateString, n.l_text.Text.Trim)
                                                 n.b_exit.PerformClick()
                                             End Sub)
                   ' After the notice, the delete prompt is answered No.
                   OnForm(Of DeleteSchedule)(Sub(d) d.b_no.PerformClick())
                   ' At this tick, today's reminder is set for 23:59:59 and has not come due.
                   TickOf(F.Main.Timer1)
                   WaitSteps()
               End Sub)
    End Sub
End Class
