''' <summary>
''' Looks up a stock item in the inventory file opened as file number 3 and writes it into one of
''' nine rows on the newinvoice form. On load it lists each record's item number and description, in
''' a visible list and a hidden twin kept in file order. Typing in either search box prefix-matches
''' a list. Picking an item number selects its description, and picking a description reads and
''' shows its stock count. OK rereads the whole record, rejects duplicates and quantities above
''' stock, fills the row chosen by the shared temp with price, tax and line total, then closes.
''' Records are 185 bytes apart from byte 20, with the record count at byte 10, and desc, vloc,
''' temp1 and searchstring are shared variables each handler resets before use.
''' </summary>
Public Class search_inv


    ''' <summary>
    ''' Closes without touching newinvoice, so the invoice stays as it was. A failed OK either exits
    ''' before writing a row or blanks the row it wrote, so nothing partial is left behind either
    ''' way.
    ''' </summary>
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Finds the selected description's record in file 3, reads every field, and checks the row
    ''' numbered by temp against duplicates and stock. It then writes number, price, tax and line
    ''' total into that row of newinvoice. The window closes only on success; every rejection leaves
    ''' it open so the user can pick again.
    ''' </summary>
    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        Dim itemquantity As Decimal
        ' Fraction form of the shared percentage taxes, e.g. taxes = 7 gives 0.07.
        Dim taxfactor As Decimal

        ' One working value reused by all nine rows; it stays 0 when the item is untaxed, so the
        ' line total is then just price times quantity.
        Dim tempitem1total As Decimal
        Dim subtotal As Decimal

        ' Without a selection the description scan below would have nothing to match, so it stops
        ' here.
        If l_item.SelectedIndex = -1 Then
            MsgBox("You must pick an item from the list before continuing.")
        Else
            ' l_HiddenItem was filled in file order by search_inv_Load, so walking it from the top
            ' to the matching text puts its selection on the chosen record's index.
            l_HiddenItem.SelectedIndex = 0
            Do Until l_item.Text.Trim = l_HiddenItem.Text.Trim
                l_HiddenItem.SelectedIndex = l_HiddenItem.SelectedIndex + 1
            Loop


            ' The read at the end of the record takes its length from this buffer, so it is
            ' widened to 50 characters before FileGet fills it.
            ioptional = "                                                  "

            ' Linear scan of the file by description: desc starts empty so the loop reads at least
            ' once, and temp1 ends one past the matching record's index.
            desc = ""
            temp1 = 0
            temp3 = l_item.Text
            Do Until temp3.Trim = desc.Trim
                ' The buffer is reset to 40 characters before every read, because the read takes
                ' its width from the string it fills.
                desc = "                                        "
                ' Descriptions sit 20 bytes into each record: index 0 at byte 40, index 1 at 225,
                ' index 2 at 410.
                vloc = temp1 * 185 + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc)
            Loop

            ' Backs up from the match to the start of its record. If the third record matched,
            ' temp1 is 3 and vloc becomes 2 * 185 + 20 = 390.
            vloc = (temp1 - 1) * 185 + 20
            ' Field offsets from the record start, traced for the record at 390: number at 390,
            ' description at 410, price at 460, taxable flag at 470, stock count at 475.
            FileGet(3, inum, vloc)
            vloc = vloc + 20
            FileGet(3, desc, vloc)
            vloc = vloc + 50
            FileGet(3, price, vloc)
            vloc = vloc + 10
            FileGet(3, taxable, vloc)
            vloc = vloc + 5
            FileGet(3, iquant, vloc)

            'check if item is already on invoice
            If temp = 1 Then
                ' Row 1 may not repeat a description already shown in rows 2 to 9. Its own label
                ' is left out so that picking a new item for an occupied row is not refused.
                If desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d8.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                ' Keeps the file's stock count for row 1 and, in the location variable, the byte
                ' position of that count field (record start plus 85), since vloc has not moved
                ' past it yet.
                tempitem1quantity = iquant
                tempitem1location = vloc
            End If
            ' Rows 2 to 9 repeat the same check, each against the other eight description labels,
            ' and store their own count and position.
            If temp = 2 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d8.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem2quantity = iquant
                tempitem2location = vloc
            End If
            If temp = 3 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d8.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem3quantity = iquant
                tempitem3location = vloc
            End If
            If temp = 4 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d8.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem4quantity = iquant
                tempitem4location = vloc
            End If
            If temp = 5 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d8.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem5quantity = iquant
                tempitem5location = vloc
            End If
            If temp = 6 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d8.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem6quantity = iquant
                tempitem6location = vloc
            End If
            If temp = 7 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d8.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem7quantity = iquant
                tempitem7location = vloc
            End If
            If temp = 8 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d9.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem8quantity = iquant
                tempitem8location = vloc
            End If
            If temp = 9 Then
                If desc.Trim = newinvoice.l_d1.Text Or desc.Trim = newinvoice.l_d2.Text Or desc.Trim = newinvoice.l_d3.Text Or desc.Trim = newinvoice.l_d4.Text Or desc.Trim = newinvoice.l_d5.Text Or desc.Trim = newinvoice.l_d6.Text Or desc.Trim = newinvoice.l_d7.Text Or desc.Trim = newinvoice.l_d8.Text Then
                    MsgBox("You've already listed that exact item elsewhere on this invoice. Please change the quantity of that item rather than entering it multiple times.", MsgBoxStyle.Exclamation, "Item already listed on invoice!")
                    Exit Sub
                End If
                tempitem9quantity = iquant
                tempitem9location = vloc
            End If

            ' The remaining fields are read only after the duplicate check, continuing from the
            ' count field: cost at record start plus 95, then the two fields at plus 105 and plus
            ' 115.
            vloc = vloc + 10
            FileGet(3, icost, vloc)
            vloc = vloc + 10
            FileGet(3, wquant, vloc)
            vloc = vloc + 10
            FileGet(3, ioptional, vloc)

            ' taxes is a percentage, so 8.25 becomes 0.0825 here.
            taxfactor = taxes / 100

            If temp = 1 Then
                ' Row 1 is filled in place: item number and description trimmed of the file's
                ' padding, then the raw price before it is formatted.
                newinvoice.l_num1.Text = inum.Trim
                newinvoice.l_d1.Text = desc.Trim
                newinvoice.l_p1.Text = price
                ' An untouched quantity defaults to 1; a quantity already typed on the invoice is
                ' kept, so reselecting an item for a row reuses its count.
                If newinvoice.l_q1.Text = "" Then
                    newinvoice.l_q1.Text = 1
                End If
                ' The label text is converted to Decimal here, so the quantity must be numeric
                ' text by this point.
                itemquantity = newinvoice.l_q1.Text
                If taxable = True Then
                    ' Tax for the whole line: price 10, quantity 3 and taxfactor 0.07 give 2.1.
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t1.Text = tempitem1total
                Else
                    newinvoice.l_t1.Text = 0.0
                End If
                ' Passing the tax through FormatCurrency and back into the Decimal rounds it to
                ' the displayed cents, so the line total adds the same tax l_t1 shows.
                tempitem1total = FormatCurrency(tempitem1total)
                ' Both labels are converted to currency text only after their numbers have been
                ' used.
                newinvoice.l_t1.Text = FormatCurrency(newinvoice.l_t1.Text)
                newinvoice.l_p1.Text = FormatCurrency(newinvoice.l_p1.Text)

                If newinvoice.l_q1.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q1.Text = 1
                End If

                ' Stock check against the count read from the file. On a shortage, the line's
                ' fields are cleared so nothing half-entered stays on the invoice, the invoice total
                ' is worked out again, and the window stays open.
                If iquant < newinvoice.l_q1.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q1.Text = ""
                    newinvoice.l_num1.Text = ""
                    newinvoice.l_d1.Text = ""
                    newinvoice.l_p1.Text = ""
                    newinvoice.l_t1.Text = ""
                    newinvoice.l_total1.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    ' Line total is tax plus goods: 2.10 + 10 * 3 = 32.10 in the example above.
                    subtotal = tempitem1total + price * itemquantity
                    newinvoice.l_total1.Text = subtotal
                End If
            End If

            ' enter item 2--------- 
            If temp = 2 Then
                ' Row 2 follows the row 1 steps exactly; only the label set differs, and
                ' tempitem1total is reused for it.
                newinvoice.l_num2.Text = inum.Trim
                newinvoice.l_d2.Text = desc.Trim
                newinvoice.l_p2.Text = price
                If newinvoice.l_q2.Text = "" Then
                    newinvoice.l_q2.Text = 1
                End If
                itemquantity = newinvoice.l_q2.Text
                If taxable = True Then
                    ' Same tax formula as row 1, written into this row's tax label.
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t2.Text = tempitem1total
                Else
                    newinvoice.l_t2.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t2.Text = FormatCurrency(newinvoice.l_t2.Text)
                newinvoice.l_p2.Text = FormatCurrency(newinvoice.l_p2.Text)

                If newinvoice.l_q2.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q2.Text = 1
                End If

                ' Same stock check as row 1: a shortage blanks this row's six labels and
                ' recomputes the invoice total before leaving.
                If iquant < newinvoice.l_q2.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q2.Text = ""
                    newinvoice.l_num2.Text = ""
                    newinvoice.l_d2.Text = ""
                    newinvoice.l_p2.Text = ""
                    newinvoice.l_t2.Text = ""
                    newinvoice.l_total2.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    ' Line total for row 2, tax included, stored unformatted as text.
                    subtotal = tempitem1total + price * itemquantity
                    newinvoice.l_total2.Text = subtotal
                End If
            End If
            ' enter item 3--------- 
            If temp = 3 Then
                ' Row 3, same sequence as row 1 with its own labels.
                newinvoice.l_num3.Text = inum.Trim
                newinvoice.l_d3.Text = desc.Trim
                newinvoice.l_p3.Text = price
                If newinvoice.l_q3.Text = "" Then
                    newinvoice.l_q3.Text = 1
                End If
                itemquantity = newinvoice.l_q3.Text
                If taxable = True Then
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t3.Text = tempitem1total
                Else
                    newinvoice.l_t3.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t3.Text = FormatCurrency(newinvoice.l_t3.Text)
                newinvoice.l_p3.Text = FormatCurrency(newinvoice.l_p3.Text)

                If newinvoice.l_q3.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q3.Text = 1
                End If

                ' Shortage on row 3 leaves the row empty rather than half filled, then
                ' calc_new_total re-adds the remaining rows.
                If iquant < newinvoice.l_q3.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q3.Text = ""
                    newinvoice.l_num3.Text = ""
                    newinvoice.l_d3.Text = ""
                    newinvoice.l_p3.Text = ""
                    newinvoice.l_t3.Text = ""
                    newinvoice.l_total3.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    subtotal = tempitem1total + price * itemquantity
                    newinvoice.l_total3.Text = subtotal
                End If
            End If
            ' enter item 4--------- 
            If temp = 4 Then
                ' Row 4, same sequence as row 1 with its own labels.
                newinvoice.l_num4.Text = inum.Trim
                newinvoice.l_d4.Text = desc.Trim
                newinvoice.l_p4.Text = price
                If newinvoice.l_q4.Text = "" Then
                    newinvoice.l_q4.Text = 1
                End If
                itemquantity = newinvoice.l_q4.Text
                If taxable = True Then
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t4.Text = tempitem1total
                Else
                    newinvoice.l_t4.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t4.Text = FormatCurrency(newinvoice.l_t4.Text)
                newinvoice.l_p4.Text = FormatCurrency(newinvoice.l_p4.Text)

                If newinvoice.l_q4.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q4.Text = 1
                End If

                ' Row 4 stock check; on failure the window stays open for another pick.
                If iquant < newinvoice.l_q4.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q4.Text = ""
                    newinvoice.l_num4.Text = ""
                    newinvoice.l_d4.Text = ""
                    newinvoice.l_p4.Text = ""
                    newinvoice.l_t4.Text = ""
                    newinvoice.l_total4.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    subtotal = tempitem1total + price * itemquantity
                    newinvoice.l_total4.Text = subtotal
                End If
            End If
            ' enter item 5--------- 
            If temp = 5 Then
                ' Row 5, same sequence as row 1 with its own labels.
                newinvoice.l_num5.Text = inum.Trim
                newinvoice.l_d5.Text = desc.Trim
                newinvoice.l_p5.Text = price
                If newinvoice.l_q5.Text = "" Then
                    newinvoice.l_q5.Text = 1
                End If
                itemquantity = newinvoice.l_q5.Text
                If taxable = True Then
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t5.Text = tempitem1total
                Else
                    newinvoice.l_t5.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t5.Text = FormatCurrency(newinvoice.l_t5.Text)
                newinvoice.l_p5.Text = FormatCurrency(newinvoice.l_p5.Text)

                If newinvoice.l_q5.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q5.Text = 1
                End If

                If iquant < newinvoice.l_q5.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q5.Text = ""
                    newinvoice.l_num5.Text = ""
                    newinvoice.l_d5.Text = ""
                    newinvoice.l_p5.Text = ""
                    newinvoice.l_t5.Text = ""
                    newinvoice.l_total5.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    subtotal = tempitem1total + price * itemquantity
                    ' CStr produces the same text the implicit conversion in rows 1 to 4 gives.
                    newinvoice.l_total5.Text = CStr(subtotal)
                End If
            End If
            ' enter item 6--------- 
            If temp = 6 Then
                ' Row 6, same sequence as row 1 with its own labels.
                newinvoice.l_num6.Text = inum.Trim
                newinvoice.l_d6.Text = desc.Trim
                newinvoice.l_p6.Text = price
                If newinvoice.l_q6.Text = "" Then
                    newinvoice.l_q6.Text = 1
                End If
                itemquantity = newinvoice.l_q6.Text
                If taxable = True Then
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t6.Text = tempitem1total
                Else
                    newinvoice.l_t6.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t6.Text = FormatCurrency(newinvoice.l_t6.Text)
                newinvoice.l_p6.Text = FormatCurrency(newinvoice.l_p6.Text)

                If newinvoice.l_q6.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q6.Text = 1
                End If

                ' Row 6 stock check against the count read from the file.
                If iquant < newinvoice.l_q6.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q6.Text = ""
                    newinvoice.l_num6.Text = ""
                    newinvoice.l_d6.Text = ""
                    newinvoice.l_p6.Text = ""
                    newinvoice.l_t6.Text = ""
                    newinvoice.l_total6.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    subtotal = tempitem1total + price * itemquantity
                    newinvoice.l_total6.Text = CStr(subtotal)
                End If
            End If
            ' enter item 7--------- 
            If temp = 7 Then
                ' Row 7, same sequence as row 1 with its own labels.
                newinvoice.l_num7.Text = inum.Trim
                newinvoice.l_d7.Text = desc.Trim
                newinvoice.l_p7.Text = price
                If newinvoice.l_q7.Text = "" Then
                    newinvoice.l_q7.Text = 1
                End If
                itemquantity = newinvoice.l_q7.Text
                If taxable = True Then
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t7.Text = tempitem1total
                Else
                    newinvoice.l_t7.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t7.Text = FormatCurrency(newinvoice.l_t7.Text)
                newinvoice.l_p7.Text = FormatCurrency(newinvoice.l_p7.Text)

                If newinvoice.l_q7.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q7.Text = 1
                End If

                ' Row 7 stock check against the count read from the file.
                If iquant < newinvoice.l_q7.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q7.Text = ""
                    newinvoice.l_num7.Text = ""
                    newinvoice.l_d7.Text = ""
                    newinvoice.l_p7.Text = ""
                    newinvoice.l_t7.Text = ""
                    newinvoice.l_total7.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    subtotal = tempitem1total + price * itemquantity
                    newinvoice.l_total7.Text = CStr(subtotal)
                End If
            End If
            ' enter item 8--------- 
            If temp = 8 Then
                ' Row 8, same sequence as row 1 with its own labels.
                newinvoice.l_num8.Text = inum.Trim
                newinvoice.l_d8.Text = desc.Trim
                newinvoice.l_p8.Text = price
                If newinvoice.l_q8.Text = "" Then
                    newinvoice.l_q8.Text = 1
                End If
                itemquantity = newinvoice.l_q8.Text
                If taxable = True Then
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t8.Text = tempitem1total
                Else
                    newinvoice.l_t8.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t8.Text = FormatCurrency(newinvoice.l_t8.Text)
                newinvoice.l_p8.Text = FormatCurrency(newinvoice.l_p8.Text)

                If newinvoice.l_q8.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q8.Text = 1
                End If

                ' Row 8 stock check against the count read from the file.
                If iquant < newinvoice.l_q8.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q8.Text = ""
                    newinvoice.l_num8.Text = ""
                    newinvoice.l_d8.Text = ""
                    newinvoice.l_p8.Text = ""
                    newinvoice.l_t8.Text = ""
                    newinvoice.l_total8.Text = ""
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    subtotal = tempitem1total + price * itemquantity
                    newinvoice.l_total8.Text = CStr(subtotal)
                End If
            End If
            ' enter item 9--------- 
            If temp = 9 Then
                ' Row 9 fills number, description, price, quantity and tax like the others, but
                ' its line total is left to calc_new_total.
                newinvoice.l_num9.Text = inum.Trim
                newinvoice.l_d9.Text = desc.Trim
                newinvoice.l_p9.Text = price
                If newinvoice.l_q9.Text = "" Then
                    newinvoice.l_q9.Text = 1
                End If
                itemquantity = newinvoice.l_q9.Text
                If taxable = True Then
                    tempitem1total = price * itemquantity * taxfactor
                    newinvoice.l_t9.Text = tempitem1total
                Else
                    newinvoice.l_t9.Text = 0.0
                End If
                tempitem1total = FormatCurrency(tempitem1total)
                newinvoice.l_t9.Text = FormatCurrency(newinvoice.l_t9.Text)
                newinvoice.l_p9.Text = FormatCurrency(newinvoice.l_p9.Text)

                If newinvoice.l_q9.Text = "" Then
                    itemquantity = 1
                    newinvoice.l_q9.Text = 1
                End If

                ' Row 9 shortage clears five labels rather than six and still recomputes the
                ' invoice total.
                If iquant < newinvoice.l_q9.Text Then
                    MsgBox("You have an insufficient number of " & desc.Trim & ". You currently have " & iquant & " available. You must first add to the number of these items in inventory before you can continue this order. The selected item was NOT added to your invoice.", MsgBoxStyle.Exclamation, "Insufficient supply of items")
                    newinvoice.l_q9.Text = ""
                    newinvoice.l_num9.Text = ""
                    newinvoice.l_d9.Text = ""
                    newinvoice.l_p9.Text = ""
                    newinvoice.l_t9.Text = ""
                    ' The total is recomputed before leaving so the cleared row no longer counts.
                    newinvoice.calc_new_total()
                    Exit Sub
                Else
                    ' Row 9 has no total label of its own: its price and tax go into the invoice
                    ' total in l_total9.
                    newinvoice.calc_new_total()
                End If
            End If
            ' Reached only when no check failed, so a closed window means the chosen row was
            ' written.
            Me.Close()
        End If
    End Sub

    Private Sub t_SearchItemNumber_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_SearchItemNumber.GotFocus
        ' The picture is shown only while the item-number box has focus.
        PictureBox1.Visible = True
    End Sub

    Private Sub t_SearchItemNumber_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_SearchItemNumber.LostFocus
        ' Hides the picture again as soon as focus leaves the box.
        PictureBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Despite its name this handles t_SearchItemNumber. Each keystroke selects the first item
    ''' number starting with the typed text, and that selection change runs
    ''' l_ItemNumber_SelectedIndexChanged, which carries it on to the description list.
    ''' </summary>
    Private Sub t_search_cat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_SearchItemNumber.TextChanged
        Dim index As Integer

        ' Empty text leaves the current selection alone, unlike t_search_item, which clears its
        ' list.
        If t_SearchItemNumber.Text = "" Then
            Exit Sub
        End If

        searchstring = t_SearchItemNumber.Text
        ' FindString matches from the start of each entry and ignores case, so typing "12" selects
        ' the first number beginning with 12.
        index = l_ItemNumber.FindString(searchstring)
        If index <> -1 Then
            l_ItemNumber.SetSelected(index, True)
        Else
            ' No match clears the selection, which in turn clears the linked lists and shows a
            ' quantity of 0.
            l_ItemNumber.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Lists every record at load time. Entries go into the visible and hidden lists in file order,
    ''' so a hidden list index equals the record index used in the 185-byte arithmetic.
    ''' </summary>
    Private Sub search_inv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        temp1 = 0
        vloc = 10
        ' The record count is stored at byte 10, before the first record at byte 20.
        FileGet(3, numofitems, vloc)

        ' Loops exactly numofitems times; a count of 0 leaves all four lists empty.
        Do Until temp1 = numofitems

            ' Both buffers are reset each pass because the reads take their width from them: 20
            ' characters for the number, 40 for the description.
            inum = "                    "
            desc = "                                        "

            ' Record n starts at n * 185 + 20, e.g. 20, 205, 390; the description follows 20 bytes
            ' later.
            vloc = temp1 * 185 + 20
            temp1 = temp1 + 1

            FileGet(3, inum, vloc)
            vloc = vloc + 20
            FileGet(3, desc, vloc)

            ' Each list pair receives the same text, keeping the hidden and visible lists in step
            ' entry for entry.
            l_HiddenItemNumber.Items.Add(inum)
            l_ItemNumber.Items.Add(inum)
            l_HiddenItem.Items.Add(desc)
            l_item.Items.Add(desc)
        Loop
    End Sub

    ''' <summary>
    ''' Keeps the description list in step with the item number list by reading the description
    ''' straight from the file at the matched record.
    ''' </summary>
    Private Sub l_ItemNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_ItemNumber.SelectedIndexChanged
        Dim index As Integer
        ' Deselecting clears all four lists and the shown stock count together.
        If l_ItemNumber.SelectedIndex = -1 Then
            l_HiddenItemNumber.SelectedIndex = -1
            l_HiddenItem.SelectedIndex = -1
            l_item.SelectedIndex = -1
            l_quantity.Text = "0"
        Else
            searchstring = l_ItemNumber.Text
            ' The hidden list is in file order, so the index found here is the record index, and
            ' selecting it keeps the hidden list aligned.
            index = l_HiddenItemNumber.FindString(searchstring)
            If index <> -1 Then
                l_HiddenItemNumber.SetSelected(index, True)
            Else
                l_HiddenItemNumber.SelectedIndex = -1
            End If

            ' Jumps straight to the description field: hidden index 2 gives 2 * 185 + 40 = 410.
            vloc = (l_HiddenItemNumber.SelectedIndex) * 185 + 40
            desc = "                                        "
            FileGet(3, desc, vloc)
            searchstring = desc
            ' Selecting the description fires l_item_SelectedIndexChanged, which looks up and
            ' shows the stock count.
            index = l_item.FindString(searchstring)
            If index <> -1 Then
                l_item.SetSelected(index, True)
            Else
                l_item.SelectedIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the stock count for the chosen description by finding its record in the file, and
    ''' clears every list together when the selection goes away.
    ''' </summary>
    Private Sub l_item_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_item.SelectedIndexChanged

        If l_item.SelectedIndex = -1 Then
            l_HiddenItem.SelectedIndex = -1
            l_HiddenItemNumber.SelectedIndex = -1
            l_ItemNumber.SelectedIndex = -1
            l_quantity.Text = "0"
        Else
            ' Realigns the hidden description list with the visible one by exact text comparison
            ' from the top.
            l_HiddenItem.SelectedIndex = 0

            Do Until l_item.Text = l_HiddenItem.Text
                l_HiddenItem.SelectedIndex = l_HiddenItem.SelectedIndex + 1
                ' Bounds the walk by the record count and reports the two texts instead of looping
                ' on when no entry matches.
                If l_HiddenItem.SelectedIndex > numofitems Then
                    MsgBox("Error search_inv1 (" & l_item.Text & " - " & l_HiddenItem.Text & ")")
                    Exit Sub
                End If
            Loop

            ' Same description scan as in b_ok; temp1 ends one past the matching record's index.
            desc = ""
            temp1 = 0
            temp3 = l_item.Text

            Do Until temp3.Trim = desc.Trim

                ' Stops the scan once it has passed every record without a match.
                If temp1 > numofitems Then
                    MsgBox("Error search_inv2 (" & temp3 & " - " & desc.Trim & ")")
                    Exit Sub
                End If

                desc = "                                        "
                vloc = temp1 * 185 + 40
                temp1 = temp1 + 1
                FileGet(3, desc, vloc)
            Loop

            ' Record start plus 85: for index 2 that is 2 * 185 + 105 = 475.
            vloc = (temp1 - 1) * 185 + 105 'move pointer to quantity of that item
            FileGet(3, iquant, vloc)
            ' Shows the stock figure b_ok later compares against the invoice quantity.
            l_quantity.Text = iquant
        End If
    End Sub


    ''' <summary>
    ''' Prefix search on descriptions. Selecting a match fires l_item_SelectedIndexChanged, so the
    ''' stock count updates as the user types.
    ''' </summary>
    Private Sub t_search_item_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_search_item.TextChanged
        Dim index As Integer

        ' Clearing the box clears the selection, which also clears the linked lists and the count.
        If t_search_item.Text = "" Then
            l_item.SelectedIndex = -1
            Exit Sub
        End If

        searchstring = t_search_item.Text
        ' First description starting with the typed text, ignoring case; with no match the
        ' selection is cleared.
        index = l_item.FindString(searchstring)
        If index <> -1 Then
            l_item.SetSelected(index, True)
        Else
            l_item.SelectedIndex = -1
        End If
    End Sub


End Class
