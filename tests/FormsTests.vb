Imports AutoInvoice_Accountant_2008

''' <summary>The jobs of the main window's forms, and the rules they rest on.</summary>
Public Class ClientTests
    <Fact>
    Public Sub CreateOrderBooksTheInvoiceToThatClientAndANewClientStartsAtZero()
        RunApp(Sub()
                   FirstRun()
                   AddClient("alice co", "al@ice.test")
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "bob"
                                          c.b_create_order.PerformClick()
                                      End Sub)
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   Assert.Equal("Ship to: bob's garage", F.newinvoice.l_to.Text)
                   F.newinvoice.t_po.Text = "PO-1"
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   F.newinvoice.b_SaveOnly.PerformClick()
                   ' The clients screen hid Main, and nothing in this path shows it again.
                   F.Main.Show()
                   Assert.Equal("This client currently owes: $10.60", Owes("bob"))
                   Assert.Equal("This client is paid in full.", Owes("alice"))
                   ' Viewed last, bob's balance and revenue are what a new client must not take.
                   AddClient("carl's cafe")
                   Assert.Equal("This client is paid in full.", Owes("carl"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AfterARemovalTheInvoiceStillGoesToThePickedClient()
        RunApp(Sub()
                   FirstRun()
                   AddClient("alice co", "al@ice.test")
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "alice"
                                          c.b_remove_client.PerformClick()
                                          c.b_exit.PerformClick()
                                      End Sub)
                   OnMessage("Yes")
                   OnMessage("OK")
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   StartInvoice("bob", "PO-1")
                   Assert.Equal("2 Oak Rd", F.newinvoice.l_to1.Text)
                   Assert.Equal("Ship to: bob's garage", F.newinvoice.l_to.Text)
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   F.newinvoice.b_SaveOnly.PerformClick()
                   Assert.Equal("This client currently owes: $10.60", Owes("bob"))
               End Sub)
    End Sub
End Class

Public Class InventoryTests
    <Fact>
    Public Sub AddingWithABlankQuantityGivesTheMessageAndLowStockIsWarned()
        RunApp(Sub()
                   FirstRun()
                   F.Main.b_inventory.PerformClick()
                   With F.inventory
                       .t_search_item.Text = "Nails"
                       .b_add.PerformClick()
                       .t_NewItemNumber.Text = "N1"
                       .t_unit_price.Text = "1"
                       .t_cost_per.Text = "0.5"
                       .t_inv_trigger.Text = "5"
                       OnMessage("OK")
                       .b_save.PerformClick()
                       WaitSteps()
                       Assert.StartsWith("You must add to or set a value for inventory quantity.", Messages(0))
                       .t_add_inventory.Text = "3"
                       .b_save.PerformClick()
                       .b_exit.PerformClick()
                   End With
                   Assert.Equal("Current quantity: 3", StockOf("Nails"))
                   F.Main.b_inventory.PerformClick()
                   Assert.Equal(New Object() {"Nails"}, F.InventoryWarning.ListBox1.Items.Cast(Of Object).Select(Function(i) CStr(i).Trim).ToArray())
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
                   OnMessage("Yes")
                   ClickOn(F.newinvoice.l_q1)
                   F.quantity.b_void.PerformClick()
                   WaitSteps()
                   Assert.Equal("Saw", F.newinvoice.l_d1.Text)
                   F.newinvoice.b_SaveOnly.PerformClick()
                   Assert.Equal("Current quantity: 20", StockOf("Hammer"))
                   Assert.Equal("Current quantity: 29", StockOf("Saw"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelBooksNothing()
        RunApp(Sub()
                   FirstRun()
                   AddClient("bob's garage", "bob@garage.test")
                   AddItem("Hammer", "H1", "10", "20")
                   StartInvoice("bob", "PO-1")
                   PickItem(F.newinvoice.l_d1, "Hammer")
                   OnMessage("Yes")
                   F.newinvoice.b_cancel.PerformClick()
                   WaitSteps()
                   Assert.False(File.Exists(DataFile("invoice.ccc")))
                   Assert.Equal("Current quantity: 20", StockOf("Hammer"))
                   Assert.Equal("This client is paid in full.", Owes("bob"))
               End Sub)
    End Sub
End Class

Public Class SettingsTests
    <Fact>
    Public Sub SavingSettingsKeepsTheProfile()
        RunApp(Sub()
                   FirstRun()
                   ChangeSettings(Sub(st)
                                      st.t_tax.Text = "8"
                                      st.t_optional1.Text = "Thanks!"
                                  End Sub)
               End Sub)
        RunApp(Sub()
                   LaterStart()
                   Assert.Equal(8D, taxes)
                   Assert.Equal("shop@acme.test", cemail.Trim)
                   OnForm(Of settings)(Sub(st)
                                           Assert.Equal("Thanks!", st.t_optional1.Text)
                                           st.b_cancel.PerformClick()
                                       End Sub)
                   F.Main.b_settings.PerformClick()
                   OnForm(Of profile)(Sub(p)
                                          Assert.Equal("555-0100", p.t_phone.Text)
                                          Assert.Equal("shop@acme.test", p.t_email.Text)
                                          p.b_ok.PerformClick()
                                      End Sub)
                   F.Main.b_business_profile.PerformClick()
                   WaitSteps()
               End Sub, keepFolder:=True)
    End Sub
End Class
