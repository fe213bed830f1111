''' <summary>
''' Manages a product inventory kept in a binary file of fixed-size records. A record count sits at
''' byte 10, and record n (counting from zero) occupies 185 bytes from n*185+20, holding item
''' number, description, price, taxable flag, quantity, cost, low-stock level and a free-text note.
''' The load handler fills four parallel lists from the file and flags low stock in a warning form,
''' and searching by name or number selects list entries whose selection handlers read the full
''' record into the fields. The add and edit buttons mark a mode by disabling themselves; the save
''' handler reads that mode, validates, writes the record and rebuilds the lists from the file. All
''' reads and writes share file number 3 and module-level variables for the current record.
''' </summary>
Public Class inventory

    ''' <summary>
    ''' Appends the record for the newest item; the caller has already raised numofitems and set
    ''' iquant. With numofitems = 3 the record starts at (3-1)*185+20 = 390, so the item number
    ''' lands at 390, description 410, price 460, taxable 470, quantity 475, cost 485, low-stock
    ''' level 495 and the note at 505.
    ''' </summary>
    Public Sub save_inventory_file()
        ' Writes nothing once the count passes five while neither registration flag is set.
        If (numofitems > 5) And (isreg1 = False) And (isreg2 = False) Then
            MsgBox("Please register to continue using this program. Registration is only $49.95. With it, you get free technical support and upgrades until our next price increase. At that time you will pay only half the amount of the increase to get the upgrade (if already registered)")
            about.Show()
            Exit Sub
        End If

        ' Reads the entry fields into the shared record variables; iquant is not taken from the
        ' form here because the caller sets it.
        desc = t_description.Text
        inum = t_NewItemNumber.Text
        price = t_unit_price.Text

        If r_tax.Checked = True Then
            taxable = True
        Else
            taxable = False
        End If

        ' An empty cost is stored as 0, so the cost slot always receives a value.
        If t_cost_per.Text.Trim = "" Then
            t_cost_per.Text = "0"
        End If

        icost = t_cost_per.Text
        wquant = t_inv_trigger.Text
        ioptional = t_optional1.Text
        'save to file
        vloc = 10
        ' The header count at byte 10 is written first, so every loop that reads up to that count
        ' includes the new record.
        FilePut(3, (numofitems), vloc)
        vloc = ((numofitems - 1) * 185) + 20
        FilePut(3, inum, vloc)
        vloc = vloc + 20
        ' Blanks the 40-character description slot first; in Binary mode a string is written with
        ' only its own characters, so a shorter description would otherwise leave older bytes
        ' behind it.
        FilePut(3, "                                        ", vloc)
        FilePut(3, desc, vloc)
        vloc = vloc + 50
        FilePut(3, price, vloc)
        vloc = vloc + 10
        FilePut(3, taxable, vloc)
        vloc = vloc + 5
        FilePut(3, iquant, vloc)
        vloc = vloc + 10
        FilePut(3, icost, vloc)
        vloc = vloc + 10
        FilePut(3, wquant, vloc)
        vloc = vloc + 10
        FilePut(3, ioptional, vloc)


    End Sub

    ''' <summary>
    ''' Empties the entry fields and restores the default radio choices. Re-enabling b_add and
    ''' b_edit also ends any add or edit mode, since b_save tells the modes apart by which of those
    ''' buttons is disabled.
    ''' </summary>
    Public Sub clear_fields()

        l_profit.Text = ""
        l_quantity.Text = ""
        t_cost_per.Text = ""
        t_optional1.Text = ""
        t_description.Text = ""
        t_unit_price.Text = ""
        t_add_inventory.Text = ""
        t_NewItemNumber.Text = ""
        r_tax.Checked = True
        r_notax.Checked = False
        t_inv_trigger.Text = ""
        r_add.Checked = True
        r_minus.Checked = False
        GroupBox1.Text = "Add/edit item"
        b_add.Enabled = True
        b_edit.Enabled = True
        b_edit.Visible = False
        b_save.Visible = False


    End Sub

    ''' <summary>
    ''' Clicking the number search box drops every list selection and hides both action buttons, so
    ''' no earlier item stays loaded while a new number is typed.
    ''' </summary>
    Private Sub t_searchsearch_item_num_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_search_item_num.Click

        l_HiddenItemNumber.SelectedIndex = -1
        l_ItemNumber.SelectedIndex = -1
        ListBox1.SelectedIndex = -1
        l_item.SelectedIndex = -1
        b_add.Visible = False
        b_edit.Visible = False

    End Sub

    Private Sub t_search_item_num_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_search_item_num.MouseMove

        Info.Text = "Type/scan to begin searching/adding by item number."

    End Sub

    ''' <summary>
    ''' Searches by item number as the user types or scans. FindString matches the start of an
    ''' entry: with entries 1001 and 1002 listed, typing 100 selects 1001 and shows b_add because
    ''' the text is not an exact match, while typing 1002 selects it and hides b_add.
    ''' </summary>
    Private Sub t_search_item_num_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_search_item_num.TextChanged
        Dim index As Integer

        ' An empty box returns the form to its idle state.
        If t_search_item_num.Text = "" Then
            clear_fields()
            l_HiddenItemNumber.SelectedIndex = -1
            l_ItemNumber.SelectedIndex = -1
            ListBox1.SelectedIndex = -1
            l_item.SelectedIndex = -1
            b_add.Visible = False
            b_edit.Visible = False

            Exit Sub
        End If

        searchstring = t_search_item_num.Text.Trim

        index = l_ItemNumber.FindString(searchstring)
        If index <> -1 Then
            l_ItemNumber.SetSelected(index, True)
            If searchstring <> l_ItemNumber.Text.Trim Then
                b_add.Visible = True
            Else
                b_add.Visible = False
            End If
        Else
            ' No entry starts with this text, so it can only be a new number, and adding is
            ' offered.
            l_ItemNumber.SelectedIndex = -1
            clear_fields()
            l_HiddenItemNumber.SelectedIndex = -1
            l_ItemNumber.SelectedIndex = -1
            ListBox1.SelectedIndex = -1
            l_item.SelectedIndex = -1
            b_add.Visible = True
        End If
    End Sub

    Private Sub l_cat_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_ItemNumber.MouseMove
        Info.Text = "Clicking on an item number will give you the stored description for it."
    End Sub

    ''' <summary>
    ''' Follows a picked item number to its name. The matching entry in l_HiddenItemNumber gives the
    ''' record index, and the description is read from the file at that index. Selecting that name
    ''' in l_item then loads the whole record through l_item_SelectedIndexChanged.
    ''' </summary>
    Private Sub l_ItemNumber_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_ItemNumber.SelectedIndexChanged
        'search for item number
        Dim index As Integer

        If l_ItemNumber.SelectedIndex = -1 Then
            Exit Sub
        End If

        searchstring = l_ItemNumber.Text
        index = l_HiddenItemNumber.FindString(searchstring)
        If index <> -1 Then
            l_HiddenItemNumber.SetSelected(index, True)
        End If
        ' Record index 2 gives 2*185+40 = 410, the description slot of the third record.
        vloc = (l_HiddenItemNumber.SelectedIndex * 185) + 40
        ' FileGet reads as many characters as the string already holds, so the 40 spaces set the
        ' read width to the description slot.
        desc = "                                        "

        FileGet(3, desc, vloc)

        searchstring = desc.Trim

        index = l_item.FindString(searchstring)
        If index <> -1 Then
            l_item.SetSelected(index, True)
        End If

    End Sub

    ''' <summary>
    ''' Clears all selections and hides the action buttons, as the number search box does, for a
    ''' search by name.
    ''' </summary>
    Private Sub t_search_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_search_item.Click

        l_HiddenItemNumber.SelectedIndex = -1
        l_ItemNumber.SelectedIndex = -1
        ListBox1.SelectedIndex = -1
        l_item.SelectedIndex = -1
        b_add.Visible = False
        b_edit.Visible = False

    End Sub

    ''' <summary>
    ''' The hint depends on whether any item is listed yet.
    ''' </summary>
    Private Sub t_search_item_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_search_item.MouseMove

        If l_ItemNumber.Items.Count = 0 Then
            Info.Text = "Begin by first typing an item there and then click the add button."
        Else
            Info.Text = "Type to begin item search."
        End If

    End Sub

    ''' <summary>
    ''' Searches by name as the user types. A prefix match selects the item and offers b_edit, and
    ''' b_add stays visible unless the text equals the selected name. Typing bol with bolt listed
    ''' therefore allows both adding bol and editing bolt.
    ''' </summary>
    Private Sub t_search_item_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_search_item.TextChanged
        Dim index As Integer

        If t_search_item.Text = "" Then
            l_item.SelectedIndex = -1
            clear_fields()

            b_add.Visible = False
            b_edit.Visible = False
            Exit Sub
        End If

        searchstring = t_search_item.Text.Trim

        index = l_item.FindString(searchstring)
        If index <> -1 Then
            l_item.SetSelected(index, True)
            b_edit.Visible = True
            b_edit.Enabled = True
            If searchstring = l_item.Text.Trim Then
                b_add.Visible = False
            Else
                b_add.Visible = True
            End If

        Else
            ' With no match there is nothing to edit, so only adding is offered and the fields are
            ' cleared.
            l_item.SelectedIndex = -1
            b_edit.Visible = False
            b_add.Visible = True
            clear_fields()

        End If

    End Sub

    Private Sub l_item_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles l_item.MouseMove

        Info.Text = "Select item to modify or view its information."

    End Sub

    ''' <summary>
    ''' Loads the selected item's full record into the form. ListBox1 is first moved to the same
    ''' name so that its index can later serve as the record position for an edit save. The file is
    ''' then scanned record by record until a stored description matches, and the remaining fields
    ''' are read from that record.
    ''' </summary>
    Private Sub l_item_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_item.SelectedIndexChanged
        If l_item.SelectedIndex = -1 Then
            Exit Sub
        End If

        b_add.Visible = False
        b_edit.Visible = True

        ' The walk starts at index 0 and stops on the first entry whose text equals the chosen
        ' name.
        ListBox1.SelectedIndex = 0

        While (l_item.Text <> ListBox1.Text)
            ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
        End While

        ' These widths set how many characters FileGet reads: 50 for the note and 20 for the item
        ' number.
        ioptional = "                                                  "
        inum = "                    "
        ' desc starts empty, so the scan below runs for any non-blank name.
        desc = ""
        temp1 = 0
        temp3 = l_item.Text

        'find item information
        While (temp3.Trim <> desc.Trim)
            ' Each pass re-pads desc to 40 spaces, reads the description of record temp1, then
            ' advances temp1; after a match on record 4, temp1 is 5.
            desc = "                                        "
            vloc = (temp1 * 185) + 40
            temp1 = temp1 + 1
            'name
            FileGet(3, desc, vloc)

        End While
        'read the rest of the data
        vloc = ((temp1 - 1) * 185) + 20
        'item number
        FileGet(3, inum, vloc)
        ' temp1 ends one past the matching record, so (temp1-1)*185+20 is its start. From there
        ' the steps of 20, 50, 10, 5, 10, 10 and 10 walk the same layout that save_inventory_file
        ' writes.
        vloc = vloc + 20
        'description
        FileGet(3, desc, vloc)
        vloc = vloc + 50
        'price
        FileGet(3, price, vloc)
        vloc = vloc + 10
        'taxable
        FileGet(3, taxable, vloc)
        vloc = vloc + 5
        'quantity
        FileGet(3, iquant, vloc)
        vloc = vloc + 10
        'cost per item
        FileGet(3, icost, vloc)
        vloc = vloc + 10
        'warning quantity
        FileGet(3, wquant, vloc)
        vloc = vloc + 10
        'optional info
        FileGet(3, ioptional, vloc)
        t_description.Text = desc.Trim
        t_unit_price.Text = price
        If taxable = True Then
            r_tax.Checked = True
        End If
        If taxable = False Then
            r_notax.Checked = True
        End If

        ' The quantity is only displayed; it changes through t_add_inventory and the add or minus
        ' choice when saving.
        l_quantity.Text = "Current quantity: " & iquant
        t_cost_per.Text = icost
        t_inv_trigger.Text = wquant
        t_optional1.Text = ioptional.Trim
        t_NewItemNumber.Text = inum.Trim

    End Sub

    ''' <summary>
    ''' Saves a new or edited item, depending on which of b_add or b_edit is disabled, then reloads
    ''' all lists from the file and returns the form to its search state. Each failed check shows a
    ''' message, focuses the field and leaves without writing.
    ''' </summary>
    Private Sub b_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim index As Integer
        Dim tempitem As String

        ' In add mode an empty quantity becomes 0, so a new item can be saved without stock; in
        ' edit mode an empty quantity is refused further down.
        If Me.t_add_inventory.Text = "" And b_edit.Enabled = False Then
            Me.t_add_inventory.Text = 0
        End If

        ' Neither action button showing means no add or edit was started.
        If b_add.Visible = False And b_edit.Visible = False Then
            MsgBox("First, you need to search your existing items, then the add or edit button will display (above this save button), then select to add or edit your new or existing item. The curser will be placed where you need to type.")
            t_search_item.Focus()
            Exit Sub
        ElseIf t_description.Text.Trim = "" Then
            MsgBox("You must enter a description for this item.")
            t_description.Focus()
            Exit Sub
        ElseIf Not (IsNumeric(t_unit_price.Text)) Then
            MsgBox("Unit price must be in numeric format only.")
            t_unit_price.Focus()
            Exit Sub
        ElseIf t_unit_price.Text = "" Then
            MsgBox("You must enter a unit price for this item. If you intend to give your customer a special price on an item you may do so by clicking the price box to change the amount.")
            t_unit_price.Focus()
            Exit Sub
        ElseIf t_unit_price.Text > 100000 Then
            MsgBox("Maximum unit price is $100,000.00 Please contact technical support if you require higher values.")
            t_unit_price.Focus()
            Exit Sub
        ElseIf t_add_inventory.Text.Trim = "" And b_edit.Enabled = True Then
            MsgBox("You must add to or set a value for inventory quantity. You can also enter a zero if you track your inventory by another system.")
            t_add_inventory.Focus()
            Exit Sub
        ElseIf t_NewItemNumber.Text.Trim = "" Then
            MsgBox("You must set or scan an item number in for this inventory item. If you choose not to use item numbers, please uncheck the checkbox for item numbers in settings.")
            t_NewItemNumber.Focus()
            Exit Sub
        ElseIf t_cost_per.Text.Trim = "" Then
            MsgBox("For proper revenue accounting, you must enter the cost for your company to produce the described item.")
            t_cost_per.Focus()
            Exit Sub
        End If

        ' The quantity is converted only once the check above has caught a blank one.
        temp = t_add_inventory.Text

        ' A quantity over 500000 is replaced by the cap and the save stops, so the user can review
        ' before pressing save again.
        If temp > 500000 Then
            MsgBox("You may only have 500000 items in inventory. Please take note that only 500000 will be added.")
            t_add_inventory.Text = "500000"
            Exit Sub
        End If

        ' Creates the data file when it is absent by opening it in Binary mode as file number 3.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\inventory.ccc") = False Then
            FileOpen(3, System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\inventory.ccc", OpenMode.Binary)
        End If

        ' A disabled b_add marks add mode, set in b_add_Click.
        If b_add.Enabled = False Then

            tempitem = t_description.Text

            'first we must check if this entity already exists (the whole 40-character
            ' description; a name that only starts an existing one is a new item)
            index = ListBox1.FindStringExact(tempitem.PadRight(40))
            If index <> -1 Then
                MsgBox("It appears that you already have an item named " & tempitem & " in your inventory. You must either change the name or simply edit that item.")
                t_description.Focus()
                t_description.SelectAll()

                Exit Sub
            End If

            ' For a new item the entered amount is the starting quantity, and the count is raised
            ' before the append so that the record goes into the next free slot.
            iquant = t_add_inventory.Text

            numofitems = numofitems + 1

            save_inventory_file()

        End If

        'edit existing
        If b_edit.Enabled = False Then

            ' In edit mode iquant still holds the quantity read when the item was selected. Adding
            ' 20 to 499990 would give 500010, so the box is set to 500000-499990 = 10 and the save
            ' stops for review.
            If (iquant + temp) > 500000 And r_add.Checked Then
                t_add_inventory.Text = 500000 - iquant
                MsgBox("Maximum allowable number of inventory items is 500000. The number you've selected to add would exceed this amount, therefore it has been set to the maximum amount. Please review and continue.")
                Exit Sub
            End If

            If r_add.Checked Then
                iquant = iquant + t_add_inventory.Text
            End If
            If r_minus.Checked Then
                ' Subtracting is allowed down to exactly zero but never below.
                If iquant >= t_add_inventory.Text Then
                    iquant = iquant - t_add_inventory.Text
                Else
                    MsgBox("You may not deduct more from inventory that what's currently available.")
                    Exit Sub
                End If
            End If


            desc = t_description.Text
            inum = t_NewItemNumber.Text
            price = t_unit_price.Text

            If r_tax.Checked = True Then
                taxable = True
            Else
                taxable = False
            End If

            If t_cost_per.Text.Trim = "" Then
                t_cost_per.Text = "0"
            End If

            icost = t_cost_per.Text
            wquant = t_inv_trigger.Text
            ioptional = t_optional1.Text

            'save to file
            vloc = 10
            ' An edit does not change the count; it is rewritten unchanged.
            FilePut(3, (numofitems), vloc)
            ' ListBox1 was moved to the selected item in l_item_SelectedIndexChanged, so its index
            ' is the record index: index 1 gives 1*185+20 = 205. Each text slot is blanked before
            ' its new value so shorter text keeps no old characters.
            vloc = (ListBox1.SelectedIndex * 185) + 20
            FilePut(3, "                    ", vloc)
            FilePut(3, inum, vloc)
            vloc = vloc + 20
            FilePut(3, "                                        ", vloc)
            FilePut(3, desc, vloc)
            vloc = vloc + 50
            FilePut(3, price, vloc)
            vloc = vloc + 10
            FilePut(3, taxable, vloc)
            vloc = vloc + 5
            FilePut(3, iquant, vloc)
            vloc = vloc + 10
            FilePut(3, icost, vloc)
            vloc = vloc + 10
            FilePut(3, wquant, vloc)


            vloc = vloc + 10
            FilePut(3, "                                                  ", vloc)
            FilePut(3, ioptional, vloc)

        End If

        ' Rebuilds all four lists from the file. It reads the count at byte 10, then each record's
        ' item number and description at k*185+20 and k*185+40 for item k counting from 0.
        temp1 = 0
        vloc = 10
        l_ItemNumber.Items.Clear()
        l_HiddenItemNumber.Items.Clear()
        l_item.Items.Clear()
        ListBox1.Items.Clear()
        FileGet(3, numofitems, vloc)
        While (temp1 <> numofitems)


            vloc = (temp1 * 185) + 20
            temp1 = temp1 + 1
            inum = "                    "
            desc = "                                        "
            'item number
            FileGet(3, inum, vloc)
            vloc = vloc + 20
            'item name
            FileGet(3, desc, vloc)
            l_ItemNumber.Items.Add(inum)
            l_HiddenItemNumber.Items.Add(inum)
            ListBox1.Items.Add(desc)
            l_item.Items.Add(desc)

        End While
        ' Clearing the fields ends the add or edit mode. Blanking both search boxes afterwards
        ' fires their TextChanged handlers, which reset the selections.
        clear_fields()
        b_add.Enabled = True
        b_add.Visible = False
        b_edit.Enabled = True
        b_edit.Visible = False
        t_search_item_num.Visible = True
        Label12.Visible = True
        l_ItemNumber.Visible = True
        l_HiddenItemNumber.Visible = True
        t_search_item_num.Enabled = True
        t_search_item_num.Text = ""
        l_ItemNumber.Enabled = True
        t_search_item.Enabled = True
        t_search_item.Text = ""
        l_item.Enabled = True
        ' The warning form is shown again only while it still exists; the load handler closes it
        ' when nothing is low.
        If InventoryWarning.Created = True Then
            InventoryWarning.Show()
        End If

    End Sub

    Private Sub b_save_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_save.MouseMove

        Info.Text = "Click to save this item's data."

    End Sub

    Private Sub t_description_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_description.MouseMove

        Info.Text = "Give a description of this item that you understand."

    End Sub

    Private Sub t_unit_price_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_unit_price.MouseMove

        Info.Text = "Give a cost per unit for this item before any tax."

    End Sub

    ''' <summary>
    ''' Shows profit per unit as price minus cost once both fields hold text. With price 12.50 and
    ''' cost 8 the result is 4.50, shown in blue; a negative result turns red, and zero keeps the
    ''' previous colour.
    ''' </summary>
    Private Sub t_unit_price_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_unit_price.TextChanged

        If t_unit_price.Text = "" Or t_cost_per.Text = "" Then
            Exit Sub
        End If
        If Not (IsNumeric(t_unit_price.Text)) Then
            MsgBox("You can only enter numeric values in this field.")
            t_unit_price.Text = ""
            t_unit_price.Focus()
            Exit Sub
        End If


        Dim price As Decimal
        price = t_unit_price.Text
        price = FormatCurrency(price)
        Dim price1 As Decimal
        price1 = t_cost_per.Text
        price1 = FormatCurrency(price1)
        price1 = price - price1
        If price1 < 0 Then
            l_profit.ForeColor = Color.Red
        End If
        If price1 > 0 Then
            l_profit.ForeColor = Color.Blue
        End If

        l_profit.Text = price1

    End Sub

    Private Sub t_add_inventory_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_add_inventory.MouseMove

        Info.Text = "You can easily add or subtract items from inventory count. Use the add or minus 'radiobutton' to the left."

    End Sub

    ''' <summary>
    ''' Empty text is accepted so that clearing the box raises no message.
    ''' </summary>
    Private Sub t_add_inventory_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_add_inventory.TextChanged
        If t_add_inventory.Text = "" Then
            Exit Sub
        End If
        If Not (IsNumeric(t_add_inventory.Text)) Then
            MsgBox("You can only enter numeric values in this field. If you track inventory by another system please enter zero.")
            ' Clearing the box re-runs this handler, which then stops at the empty check.
            t_add_inventory.Text = ""
            t_add_inventory.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub t_inv_trigger_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_inv_trigger.MouseMove

        Info.Text = "Use this control to alert you when you are running low on a product."

    End Sub

    ''' <summary>
    ''' Applies the same numeric check as the quantity box, but clears bad input without a message.
    ''' </summary>
    Private Sub t_inv_trigger_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_inv_trigger.TextChanged

        If t_inv_trigger.Text = "" Then
            Exit Sub
        End If
        If Not (IsNumeric(t_inv_trigger.Text)) Then
            t_inv_trigger.Text = ""
            t_inv_trigger.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub t_cost_per_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_cost_per.MouseMove

        Info.Text = "List your cost for this item to calculate profits. Select to include item cost as business expense in settings. An amount in red indicates loss."

    End Sub

    Private Sub t_cost_per_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_cost_per.TextChanged

        ' Runs the same profit sum from the cost side, so changing either field refreshes the
        ' figure. A cost that is not numeric is refused even while the price is empty, since the
        ' price handler reads the cost.
        If t_cost_per.Text = "" Or (t_unit_price.Text = "" And IsNumeric(t_cost_per.Text)) Then
            Exit Sub
        End If

        If Not (IsNumeric(t_cost_per.Text)) Then
            MsgBox("You may only enter numeric values in this field. If you need to enter a decimal amount, please use the format #.## (0.01) or more.")
            t_cost_per.Text = ""
            t_cost_per.Focus()
            Exit Sub
        End If
        ' Unlike the price handler, this one shows the result formatted as currency.
        Dim price, price1 As Decimal
        price = t_unit_price.Text
        price1 = t_cost_per.Text
        price1 = price - price1
        If price1 < 0 Then
            l_profit.ForeColor = Color.Red
        End If
        If price1 > 0 Then
            l_profit.ForeColor = Color.Blue
        End If
        l_profit.Text = price1

        l_profit.Text = FormatCurrency(l_profit.Text)

    End Sub

    Private Sub t_optional1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_optional1.Click
        t_optional1.SelectAll()

    End Sub

    Private Sub t_optional1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_optional1.MouseMove
        Info.Text = "Use this box for misc info."
    End Sub

    ''' <summary>
    ''' Returns to the main window and closes the warning form together with this one.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Main.Show()
        InventoryWarning.Close()
        Me.Close()
    End Sub

    Private Sub b_exit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_exit.MouseMove
        Info.Text = "Click to exit window."
    End Sub

    ''' <summary>
    ''' Reads the item count from byte 10 and walks the records. Every description goes into the
    ''' warning form's hidden list, and each non-blank item goes into the four lists. The warning
    ''' form is shown and hidden first so that it exists before its lists are filled, and it stays
    ''' open only when some item is low.
    ''' </summary>
    Private Sub inventory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InventoryWarning.Show()
        InventoryWarning.Hide()
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\inventory.ccc") Then
            temp1 = 0
            vloc = 10
            FileGet(3, numofitems, vloc)
            While (temp1 <> numofitems)
                'name field
                inum = "                    "
                desc = "                                        "
                vloc = (temp1 * 185) + 20
                temp1 = temp1 + 1
                'item number
                FileGet(3, inum, vloc)
                vloc = vloc + 20
                'item name
                FileGet(3, desc, vloc)
                InventoryWarning.hiddenbox.Items.Add(desc)
                'prevent empty items
                If desc.Trim <> "" Then
                    ' From the description slot at start+20, 65 bytes further is the quantity at
                    ' start+85, and 20 more is the low-stock level at start+105; for record 0
                    ' those are 105 and 125.
                    vloc = vloc + 65
                    FileGet(3, iquant, vloc)
                    vloc = vloc + 20

                    FileGet(3, wquant, vloc)

                    ' An item is flagged when its quantity is at or below its low-stock level.
                    If iquant <= wquant Then
                        InventoryWarning.ListBox1.Items.Add(desc)
                    End If
                    l_item.Items.Add(desc)
                    ListBox1.Items.Add(desc)
                    l_ItemNumber.Items.Add(inum)
                    l_HiddenItemNumber.Items.Add(inum)
                End If

            End While

        End If
        If InventoryWarning.ListBox1.Items.Count > 0 Then
            'warnings
            InventoryWarning.Show()
        Else
            InventoryWarning.Close()
        End If

    End Sub

    ''' <summary>
    ''' Starts add mode. Unregistered use stops here once five items exist, which is also the point
    ''' at which save_inventory_file would refuse a sixth.
    ''' </summary>
    Private Sub b_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_add.Click

        If (numofitems > 4) And (isreg1 = False) And (isreg2 = False) Then
            MsgBox("Please register to continue using this program. Registration is only $49.95. With it, you get free technical support and upgrades until our next price increase. At that time you will pay only half the amount of the increase to get the upgrade (if already registered)")
            ' Main was hidden while inventory is open; it is back behind About.
            Main.Show()
            about.Show()
            Me.Close()
            Exit Sub
        End If

        ' Search controls are locked so the selection cannot change while a new item is being
        ' entered.
        t_search_item_num.Enabled = False
        l_ItemNumber.Enabled = False
        t_search_item.Enabled = False
        l_item.Enabled = False

        ' When the typed name differs from the selected item, the fields still hold that item's
        ' data, so they are cleared for the new one.
        If t_search_item.Text.Trim <> l_item.Text.Trim Then
            l_item.SelectedIndex = -1
            ListBox1.SelectedIndex = -1
            b_edit.Visible = False
            t_cost_per.Text = ""
            t_optional1.Text = ""
            l_profit.Text = "0"
            t_unit_price.Text = ""
            t_add_inventory.Text = ""
            t_NewItemNumber.Text = ""
            t_inv_trigger.Text = ""
            l_quantity.Text = "Current quantity:"
        End If

        ' A typed or scanned search number becomes the new item's number.
        If t_search_item_num.Text.Trim <> "" Then
            t_NewItemNumber.Text = t_search_item_num.Text
        End If

        ' A disabled b_add is the flag that b_save reads as add mode.
        b_add.Enabled = False
        b_save.Visible = True
        b_edit.Visible = False
        GroupBox1.Text = "Adding new item"
        t_description.Text = t_search_item.Text
        t_description.Focus()
    End Sub

    Private Sub b_add_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_add.MouseMove

        Info.Text = "Click to add a new inventory item."

    End Sub

    ''' <summary>
    ''' Starts edit mode for the loaded item. Disabling b_edit is the flag b_save reads, and locking
    ''' the search controls keeps ListBox1 on the record being edited.
    ''' </summary>
    Private Sub b_edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_edit.Click

        t_search_item_num.Enabled = False
        l_ItemNumber.Enabled = False
        t_search_item.Enabled = False
        l_item.Enabled = False
        b_add.Visible = False
        b_save.Visible = True
        b_edit.Enabled = False
        GroupBox1.Text = "Editing selected item"

    End Sub

    Private Sub b_edit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_edit.MouseMove

        Info.Text = "Click to edit selected item."

    End Sub

    ''' <summary>
    ''' The title shows registered only when both flags are true; if either flag is false it shows
    ''' unregistered.
    ''' </summary>
    Private Sub inventory_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If (isreg1 = True) And (isreg2 = True) Then
            Me.Text = "AutoInvoice Accountant 2008 - Registered"
            Info.Text = "AutoInvoice Accountant 2008 - Registered"
        End If

        If (isreg1 = False) Or (isreg2 = False) Then
            Me.Text = "AutoInvoice Accountant 2008 - Unregistered"
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"
        End If
    End Sub

    Private Sub r_add_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r_add.MouseMove

        Info.Text = "Click if you are adding to inventory count."

    End Sub

    Private Sub r_minus_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r_minus.MouseMove
        Info.Text = "Click if you are subtracting from inventory count."
    End Sub

    Private Sub r_tax_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r_tax.MouseMove
        Info.Text = "Click if this item is taxable. You can override it later for whatever reason."
    End Sub

    Private Sub r_notax_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r_notax.MouseMove
        Info.Text = "Click if this item is never taxable."
    End Sub

    Private Sub b_help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_help.Click
        Process.Start("http://www.vendor.example/AIA%20Pages/AA_Inventory.aspx")
    End Sub

    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove
        Info.Text = "Click the [?] question mark to go to the quick tutorial on managing your inventory."
    End Sub

    ''' <summary>
    ''' The picture is shown only while the item number box has focus.
    ''' </summary>
    Private Sub t_NewItemNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_NewItemNumber.GotFocus
        PictureBox1.Visible = True
    End Sub

    Private Sub t_NewItemNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_NewItemNumber.LostFocus
        PictureBox1.Visible = False
    End Sub

    Private Sub t_NewItemNumber_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_NewItemNumber.MouseMove
        Info.Text = "You may either enter or scan an item number in to be used for the inventory system."

    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Info.Text = "The barcode is simply a visual reminder that you can use a barcode scanner with this program."
    End Sub
End Class
