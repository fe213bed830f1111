' Builds and saves one invoice of up to nine rows, each with a description, quantity, price and
' tax, and routes clicks on the row labels to the forms that fill those rows. Each row handler
' stores its row number in the shared temp before showing search_inv, quantity or tax, so the row
' number is left there for the form it opens. Most handlers return at once when oldinvoice is set,
' and several also require admin. Rows fill in order, because description and quantity clicks for
' row n need row n-1 to be filled first. save_invoice_file writes the shared inv_* values as
' record inv_nums of a fixed-layout binary file, and calc_new_total adds the row labels into
' l_total9.
Partial Public Class newinvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>Whether row n carries tax: its tax label shows an amount other than 0.</summary>
    Function row_taxed(ByVal n As Integer) As Boolean
        ' Controls.Find searches child containers too (True); indexing (0) throws when no control
        ' is named l_t plus n, so n must be a row that has a tax label, for example 3 finds
        ' "l_t3".
        Dim t As String = Controls.Find("l_t" & n, True)(0).Text
        ' AndAlso keeps CDec away from an empty label, so a blank row counts as untaxed; "0" gives
        ' False and "1.50" gives True, while text CDec cannot parse throws InvalidCastException.
        Return t <> "" AndAlso CDec(t) <> 0
    End Function

    Sub save_invoice_file()

        ' File number 4 is opened here only when the file is absent, and Binary mode then creates
        ' it, provided the folder already exists; when the file does exist, every FilePut below
        ' needs file number 4 to be open already and raises an error otherwise.
        If Not System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\invoice.ccc") Then
            FileOpen(4, System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\invoice.ccc", OpenMode.Binary, OpenAccess.Default, OpenShare.Default, -1)
        End If

        ' vloc is shared with the rest of the class and is used as a 1-based byte position, as
        ' FilePut takes it in Binary mode.
        vloc = 10

        ' The header at byte 10 holds inv_nums, which also picks the record slot below, so writing
        ' record n here leaves n as the stored count.
        FilePut(4, inv_nums, vloc)
        ' Records are 860 bytes apart starting at byte 20; for inv_nums = 3 the record starts at
        ' (3 - 1) * 860 + 20 = 1740, and record 1 starts at byte 20.
        vloc = (inv_nums - 1) * 860 + 20

        FilePut(4, inv_date, vloc)
        vloc = vloc + 10
        FilePut(4, inv_number, vloc)
        vloc = vloc + 10
        ' A 10-space blank goes first so a shorter value does not leave the tail of an earlier,
        ' longer one in the slot; False writes the string with no length descriptor, so a value
        ' longer than its slot spills into the next slot and is then overwritten by that slot's
        ' blank.
        FilePut(4, "          ", vloc, False)
        FilePut(4, inv_po, vloc, False)
        vloc = vloc + 10
        ' Terms get a 20-byte slot, twice the width of the neighbouring text fields, so vloc moves
        ' on by 20 after them.
        FilePut(4, "                    ", vloc, False)
        FilePut(4, inv_terms, vloc, False)
        vloc = vloc + 20
        FilePut(4, "          ", vloc, False)
        FilePut(4, inv_opt2, vloc, False)
        vloc = vloc + 10
        FilePut(4, "          ", vloc, False)
        FilePut(4, inv_opt3, vloc, False)
        vloc = vloc + 10
        FilePut(4, "          ", vloc, False)
        FilePut(4, inv_opt4, vloc, False)
        vloc = vloc + 10
        FilePut(4, "          ", vloc, False)
        ' TheUser fills the 10-byte slot between the inv_opt and inv_wopt groups, and it is
        ' written the same blank-then-value way.
        FilePut(4, TheUser, vloc, False)
        vloc = vloc + 10
        FilePut(4, "          ", vloc, False)
        FilePut(4, inv_wopt2, vloc, False)
        vloc = vloc + 10
        FilePut(4, "          ", vloc, False)
        FilePut(4, inv_wopt3, vloc, False)
        vloc = vloc + 10
        FilePut(4, "          ", vloc, False)
        FilePut(4, inv_wopt4, vloc, False)
        vloc = vloc + 10
        ' The recipient slot is 40 wide, and the next three lines are 30 wide each, so each value
        ' must fit its own slot width to survive intact.
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_to, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                              ", vloc, False)
        FilePut(4, inv_to1, vloc, False)
        vloc = vloc + 30
        FilePut(4, "                              ", vloc, False)
        FilePut(4, inv_to2, vloc, False)
        vloc = vloc + 30
        FilePut(4, "                              ", vloc, False)
        FilePut(4, inv_to3, vloc, False)
        vloc = vloc + 30
        ' The e-mail slot is 40 wide, and the quantity fields start right after it.
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_to_email, vloc, False)
        vloc = vloc + 40
        ' Quantities, prices and tax values are written with no blank fill, so each takes as many
        ' bytes as its type writes from its slot start; the 5-byte step leaves room only for a
        ' value that writes at most 5 bytes.
        FilePut(4, inv_q1, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q2, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q3, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q4, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q5, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q6, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q7, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q8, vloc)
        vloc = vloc + 5
        FilePut(4, inv_q9, vloc)
        vloc = vloc + 5
        ' Nine descriptions take 40 bytes each, 360 bytes in all, the largest block in the record.
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d1, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d2, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d3, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d4, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d5, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d6, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d7, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d8, vloc, False)
        vloc = vloc + 40
        FilePut(4, "                                        ", vloc, False)
        FilePut(4, inv_d9, vloc, False)
        vloc = vloc + 40
        ' Prices use 10-byte steps, so nine prices cover 90 bytes.
        FilePut(4, inv_p1, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p2, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p3, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p4, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p5, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p6, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p7, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p8, vloc)
        vloc = vloc + 10
        FilePut(4, inv_p9, vloc)
        vloc = vloc + 10
        ' inv_taxp takes a 10-byte slot, then nine 5-byte tax slots follow.
        FilePut(4, inv_taxp, vloc)
        vloc = vloc + 10
        FilePut(4, inv_tax1, vloc)
        vloc = vloc + 5
        FilePut(4, inv_tax2, vloc)
        vloc = vloc + 5
        FilePut(4, inv_tax3, vloc)
        vloc = vloc + 5
        FilePut(4, inv_tax4, vloc)
        vloc = vloc + 5
        FilePut(4, inv_tax5, vloc)
        vloc = vloc + 5
        FilePut(4, inv_tax6, vloc)
        vloc = vloc + 5
        FilePut(4, inv_tax7, vloc)
        vloc = vloc + 5
        FilePut(4, inv_tax8, vloc)
        vloc = vloc + 5
        ' The last tax slot starts at record offset 835, so the slots add up to 840 bytes of the
        ' 860-byte stride, and nothing is written in the last 20 bytes of a record.
        FilePut(4, inv_tax9, vloc)

    End Sub


    ''' <summary>
    ''' Adds the total labels of rows 1 to 8 to row 9's price and tax labels and overwrites l_total9
    ''' with the sum, so the row 9 total label ends up holding the sum of every row.
    ''' </summary>
    Sub calc_new_total()

        ' Decimal locals start at 0, so a row whose label is blank adds nothing to the sum.
        Dim ind1, ind2, ind3, ind4, ind5, ind6, ind7, ind8, ind9 As Decimal

        Dim price9, tax9 As Decimal

        Dim s_total As Decimal


        If l_total1.Text <> "" Then
            ' Assigning label text to a Decimal relies on implicit string conversion, which throws
            ' if the text cannot be parsed as a number.
            ind1 = l_total1.Text
        End If

        If l_total2.Text <> "" Then
            ind2 = l_total2.Text
        End If

        If l_total3.Text <> "" Then
            ind3 = l_total3.Text
        End If

        If l_total4.Text <> "" Then
            ind4 = l_total4.Text
        End If

        If l_total5.Text <> "" Then
            ind5 = l_total5.Text
        End If

        If l_total6.Text <> "" Then
            ind6 = l_total6.Text
        End If

        If l_total7.Text <> "" Then
            ind7 = l_total7.Text
        End If

        If l_total8.Text <> "" Then
            ind8 = l_total8.Text
        End If

        If l_total9.Text <> "" Then
            ind9 = l_total9.Text
        End If


        If l_p9.Text <> "" Then
            price9 = l_p9.Text
        End If

        If l_t9.Text <> "" Then
            tax9 = l_t9.Text
        End If

        ' Rows 1 to 8 come from their total labels, while row 9 comes from l_p9 plus l_t9; for
        ' totals 10 and 20, price9 5 and tax9 0.40, s_total is 35.40.
        s_total = ind1 + ind2 + ind3 + ind4 + ind5 + ind6 + ind7 + ind8 + price9 + tax9
        l_total9.Text = s_total
        ' FormatCurrency reformats the text just assigned, using the current culture's currency
        ' symbol and decimals.
        l_total9.Text = FormatCurrency(l_total9.Text)

    End Sub

    Private Sub l_from1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_logo.Click, Panel1.Click, l_from3.Click, l_from2.Click, l_from1.Click
        ' Not binds tighter than Or, so this reads (Not admin) Or oldinvoice: the profile opens
        ' only for an admin on an invoice that is not old.
        If Not admin Or oldinvoice Then Exit Sub
        profile.Show()
    End Sub

    ''' <summary>
    ''' Row 1's description has no prerequisite, unlike rows 2 to 9.
    ''' </summary>
    Sub l_d1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d1.Click
        If oldinvoice Then Exit Sub

        temp = 1
        search_inv.Show()
    End Sub

    Private Sub l_d2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d2.Click
        If oldinvoice Then Exit Sub
        ' A description can be picked for row 2 only once row 1 has one; this keeps rows from
        ' having gaps.
        If l_d1.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 2
            search_inv.Show()
        End If

    End Sub

    Private Sub l_d3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d3.Click
        If oldinvoice Then Exit Sub
        If l_d2.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 3

            search_inv.Show()

        End If
    End Sub

    Private Sub l_d4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d4.Click
        If oldinvoice Then Exit Sub
        If l_d3.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 4

            search_inv.Show()

        End If
    End Sub

    Private Sub l_d5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d5.Click
        If oldinvoice Then Exit Sub
        If l_d4.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 5

            search_inv.Show()

        End If
    End Sub

    Private Sub l_d6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d6.Click
        If oldinvoice Then Exit Sub
        If l_d5.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 6

            search_inv.Show()

        End If
    End Sub

    Private Sub l_d7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d7.Click
        If oldinvoice Then Exit Sub
        If l_d6.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 7

            search_inv.Show()

        End If
    End Sub

    Private Sub l_d8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d8.Click
        If oldinvoice Then Exit Sub
        If l_d7.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 8

            search_inv.Show()

        End If
    End Sub

    Private Sub l_d9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_d9.Click
        If oldinvoice Then Exit Sub
        ' Row 9 follows the same rule and needs row 8's description before its own can be chosen.
        If l_d8.Text = "" Then
            MsgBox("You left a description blank.")
        Else
            temp = 9

            search_inv.Show()

        End If
    End Sub

    ''' <summary>
    ''' Row 1's quantity has no prerequisite; the later quantity handlers need the quantity of the
    ''' previous row.
    ''' </summary>
    Private Sub l_q1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q1.Click
        If oldinvoice Then Exit Sub

        temp = 1
        quantity.Show()

    End Sub

    Private Sub l_q2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q2.Click
        ' Unlike the description handlers, a blank previous quantity exits with no message; Or
        ' evaluates both sides here, which is harmless because both are plain reads.
        If oldinvoice Or l_q1.Text = "" Then Exit Sub

        temp = 2
        quantity.Show()
    End Sub

    Private Sub l_q3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q3.Click
        If oldinvoice Or l_q2.Text = "" Then Exit Sub

        temp = 3

        quantity.Show()

    End Sub

    Private Sub l_q4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q4.Click
        If oldinvoice Or l_q3.Text = "" Then Exit Sub

        temp = 4

        quantity.Show()

    End Sub

    Private Sub l_q5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q5.Click
        If oldinvoice Or l_q4.Text = "" Then Exit Sub

        temp = 5

        quantity.Show()

    End Sub

    Private Sub l_q6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q6.Click
        If oldinvoice Or l_q5.Text = "" Then Exit Sub

        temp = 6

        quantity.Show()

    End Sub

    Private Sub l_q7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q7.Click
        If oldinvoice Or l_q6.Text = "" Then Exit Sub

        temp = 7

        quantity.Show()

    End Sub

    Private Sub l_q8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q8.Click
        If oldinvoice Or l_q7.Text = "" Then Exit Sub

        temp = 8

        quantity.Show()

    End Sub

    Private Sub l_q9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_q9.Click
        ' Row 9's quantity opens only once row 8's quantity is filled.
        If oldinvoice Or l_q8.Text = "" Then Exit Sub

        temp = 9

        quantity.Show()

    End Sub

    Private Sub l_t1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t1.Click
        ' Changing tax needs admin, and it checks the same row's description rather than the
        ' previous row's.
        If Not admin Or oldinvoice Then Exit Sub
        If l_d1.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 1

            tax.Show()

        End If
    End Sub

    Private Sub l_t2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t2.Click
        If Not admin Or oldinvoice Then Exit Sub
        If l_d2.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 2

            tax.Show()

        End If
    End Sub

    Private Sub l_t3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t3.Click
        If Not admin Or oldinvoice Then Exit Sub
        If l_d3.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 3

            tax.Show()

        End If
    End Sub

    Private Sub l_t4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t4.Click
        If Not admin Or oldinvoice Then Exit Sub
        If l_d4.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 4

            tax.Show()

        End If
    End Sub

    Private Sub l_t5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t5.Click
        If Not admin Or oldinvoice Then Exit Sub
        If l_d5.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 5

            tax.Show()

        End If
    End Sub

    Private Sub l_t6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t6.Click
        If Not admin Or oldinvoice Then Exit Sub
        If l_d6.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 6

            tax.Show()

        End If
    End Sub

    Private Sub l_t7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t7.Click
        If Not admin Or oldinvoice Then Exit Sub
        If l_d7.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 7

            tax.Show()

        End If
    End Sub

    Private Sub l_t8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t8.Click
        If Not admin Or oldinvoice Then Exit Sub
        If l_d8.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 8

            tax.Show()

        End If
    End Sub

    Private Sub l_t9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_t9.Click
        If Not admin Or oldinvoice Then Exit Sub
        ' Row 9 follows the same rule: its tax can be set only after row 9 has a description.
        If l_d9.Text = "" Then
            MsgBox("Please select description first.")
        Else
            temp = 9

            tax.Show()

        End If
    End Sub

    ''' <summary>
    ''' One handler serves double-clicks on all three option labels and opens rename_inv_items under
    ''' the same admin and old-invoice guard as the profile.
    ''' </summary>
    Private Sub l_option2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_option4.DoubleClick, l_option2.DoubleClick, l_option3.DoubleClick
        If Not admin Or oldinvoice Then Exit Sub

        rename_inv_items.Show()

    End Sub

End Class
