Imports AutoInvoice_Accountant_2008

''' <summary>What a user does through the main window to have clients, items and invoices.</summary>
Friend Module Helpers
    Public Sub AddClient(ByVal name As String, Optional ByVal email As String = "")
        OnForm(Of clients)(Sub(c)
                               c.t_client_name.Text = name
                               c.b_add_client.PerformClick()
                               c.t_address1.Text = "2 Oak Rd"
                               c.t_address2.Text = "Shelbyville"
                               c.t_phone.Text = "555-0199"
                               c.t_email.Text = email
                               c.b_save.PerformClick()
                               c.b_exit.PerformClick()
                           End Sub)
        F.Main.b_client_profile.PerformClick()
        WaitSteps()
    End Sub

    Public Sub AddItem(ByVal description As String, ByVal number As String, ByVal price As String, ByVal quantity As String, Optional ByVal warnAt As String = "1", Optional ByVal taxed As Boolean = True)
        F.Main.b_inventory.PerformClick()
        With F.inventory
            .t_search_item.Text = description
            .b_add.PerformClick()
            .t_NewItemNumber.Text = number
            .t_unit_price.Text = price
            .r_tax.Checked = taxed
            .t_add_inventory.Text = quantity
            .t_cost_per.Text = "2"
            .t_inv_trigger.Text = warnAt
            .b_save.PerformClick()
            .b_exit.PerformClick()
        End With
        WaitSteps()
    End Sub

    ''' <summary>Starts a new invoice from Main, for a client picked with search_clients.</summary>
    Public Sub StartInvoice(ByVal client As String, ByVal po As String)
        F.Main.b_create_invoice.PerformClick()
        ClickOn(F.newinvoice.l_to1)
        F.search_clients.t_search_item.Text = client
        F.search_clients.b_ok.PerformClick()
        F.newinvoice.t_po.Text = po
    End Sub

    ''' <summary>The usual start: a client, bob, and a hammer in stock, on a new invoice for bob.</summary>
    Public Sub BobBuysAHammer(ByVal po As String)
        AddClient("bob's garage", "bob@garage.test")
        AddItem("Hammer", "H1", "10", "20")
        StartInvoice("bob", po)
        PickItem(F.newinvoice.l_d1, "Hammer")
    End Sub

    ''' <summary>Puts an item on row n of the open invoice with search_inv.</summary>
    Public Sub PickItem(ByVal row As Label, ByVal description As String)
        ClickOn(row)
        F.search_inv.t_search_item.Text = description
        F.search_inv.b_ok.PerformClick()
    End Sub
    ''' <summary>Opens saved invoice n (from 0) with View Existing Invoice, and acts on it.</summary>
    Public Sub ViewInvoice(ByVal n As Integer, ByVal act As Action(Of newinvoice))
        OnForm(Of existinginvoice)(Sub(x)
                                       x.l_invoices.SelectedIndex = n
                                       x.b_view.PerformClick()
                                       x.Close()
                                   End Sub)
        OnForm(Of newinvoice)(act)
        F.Main.b_view_existing_invoice.PerformClick()
        WaitSteps()
    End Sub

    ''' <summary>What accounts payable says a client owes.</summary>
    Public Function Owes(ByVal client As String) As String
        Dim said As String = ""
        OnForm(Of accounts_payable)(Sub(a)
                                        a.t_comp_name.Text = client
                                        said = a.l_client_owes.Text
                                        a.b_exit.PerformClick()
                                    End Sub)
        F.Main.b_accounts_payable.PerformClick()
        WaitSteps()
        Return said
    End Function

    ''' <summary>The stock that inventory shows for an item.</summary>
    Public Function StockOf(ByVal description As String) As String
        F.Main.b_inventory.PerformClick()
        F.inventory.t_search_item.Text = description
        Dim shown As String = F.inventory.l_quantity.Text
        F.inventory.b_exit.PerformClick()
        Return shown
    End Function

    ''' <summary>Opens Settings from Main, lets the caller change it, and saves.</summary>
    Public Sub ChangeSettings(ByVal change As Action(Of settings))
        OnForm(Of settings)(Sub(st)
                                change(st)
                                If st.t_smtp.Text.Trim = "" Then OnMessage("OK")
                                st.b_save.PerformClick()
                            End Sub)
        F.Main.b_settings.PerformClick()
        WaitSteps()
    End Sub

    ''' <summary>The pages of a PDF that the printer stand-in wrote.</summary>
    Public Function PageCount(ByVal pdf As String) As Integer
        Return Text.RegularExpressions.Regex.Matches(File.ReadAllText(pdf, Text.Encoding.GetEncoding(28591)), "/Type\s*/Page[^s]").Count
    End Function
End Module
