''' <summary>
''' A dialog that edits or removes one line of the nine-row invoice shown on newinvoice, with the
''' value temp (read here but never set) choosing the row from 1 to 9. OK checks the text in
''' t_quantity through three gates, each of which must pass: it must be numeric, it must be a whole
''' number within the range stated in the message, and it must be no greater than that row's
''' tempitemNquantity. Only then does it write the text into the row's l_qN label and close; any
''' failed gate shows a message and keeps the dialog open. Void asks for confirmation and, on Yes,
''' moves every row below temp up by one, carrying labels and tempitemN values together, then blanks
''' row 9 and calls newinvoice.calc_new_total. Cancel closes without writing anything to the
''' invoice.
''' </summary>
Public Class quantity

    'Take user back to insert invoice form when cancel selected
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        ' Nothing in this form has been written yet when Cancel runs, so the row keeps its earlier
        ' quantity label and taxable is left as it was.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The handler validates the typed quantity through three nested gates and writes it only after
    ''' all of them pass. Each rejection shows a message box and returns without reaching Me.Close,
    ''' so the dialog stays open with the text still in t_quantity for the user to correct. For
    ''' example, with row 3 selected and 10 available, typing 12 passes the first two gates, fails
    ''' the stock gate and leaves l_q3 unchanged.
    ''' </summary>
    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        ' IsNumeric rejects empty text and letters such as "abc" before any conversion, so the
        ' CDbl below only sees text that this test accepted.
        If Not IsNumeric(Me.t_quantity.Text) Then
            MsgBox("The quantity you have entered is invalid. You must enter a numeric amount from 1 to 32767.", MsgBoxStyle.Exclamation, "Invalid")
        Else
            ' A Double holds any numeric text, however large, for the range test.
            Dim entered_quantity As Double = CDbl(Me.t_quantity.Text)
            ' Only whole numbers from 1 to 32767 pass, so the stock test and the label write below
            ' can use the text as typed: "2.5" and "0.4" are refused.
            If entered_quantity > 32767 Or entered_quantity < 1 Or entered_quantity <> Int(entered_quantity) Then
                ' Traced examples: "40000" fails the upper bound, "0" and "-3" fail the lower
                ' bound, and "2.5" fails because Int(2.5) is 2, which differs from 2.5. Or
                ' evaluates all three tests, which does no harm here because each is a plain
                ' comparison. This longer message only adds advice; like the first message, it
                ' leaves the dialog open.
                MsgBox("The quantity you have entered is invalid. You must enter a numeric amount from 1 to 32767. " & _
                "If you have a need to sell large quantities of items you will probably want to re-define your inventory items to sell them by box, crate, or pallet.", MsgBoxStyle.Exclamation, "Invalid")
            Else
                ' temp chooses which of the nine rows is being edited. Each branch checks only
                ' that row's available stock and writes only that row's quantity label. The other
                ' eight branches do nothing. The row is taxed again only if it carried tax.
                taxable = newinvoice.row_taxed(temp)
                ' The nine Ifs are separate rather than ElseIf, but temp is not changed inside
                ' them, so at most one branch runs. taxable has already been set above, even when
                ' this branch then refuses the entry for lack of available quantity.
                If temp = 1 Then
                    ' The typed text is compared with row 1's available figure held in
                    ' tempitem1quantity. Equal values pass, so a row can take all of what is
                    ' available: with 10 available, "10" is written and "11" is refused.
                    If t_quantity.Text > tempitem1quantity Then
                        ' The message shows the available figure, so the user knows the largest
                        ' amount that will pass.
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem1quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        ' Exit Sub skips Me.Close at the end, so the dialog stays open and l_q1
                        ' keeps its previous value.
                        Exit Sub
                    Else
                        ' The label receives the text exactly as typed, which the gates above have
                        ' limited to a whole number in range. l_q1 is also one of the labels that
                        ' b_void_Click shifts when a row above is voided.
                        newinvoice.l_q1.Text = t_quantity.Text
                    End If
                End If
                ' Rows 2 to 9 repeat the row 1 pattern, each pairing its own tempitemNquantity
                ' with its own l_qN label. A change to the checks has to be made alike in all nine
                ' branches.
                If temp = 2 Then
                    If t_quantity.Text > tempitem2quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem2quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q2.Text = t_quantity.Text
                    End If
                End If
                If temp = 3 Then
                    If t_quantity.Text > tempitem3quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem3quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q3.Text = t_quantity.Text
                    End If
                End If
                If temp = 4 Then
                    If t_quantity.Text > tempitem4quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem4quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q4.Text = t_quantity.Text
                    End If
                End If
                ' Row 5 example: with tempitem5quantity at 4, entering 4 writes "4" into l_q5 and
                ' closes the dialog, while entering 5 shows the refusal and keeps it open.
                If temp = 5 Then
                    If t_quantity.Text > tempitem5quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem5quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q5.Text = t_quantity.Text
                    End If
                End If
                If temp = 6 Then
                    If t_quantity.Text > tempitem6quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem6quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q6.Text = t_quantity.Text
                    End If
                End If
                If temp = 7 Then
                    If t_quantity.Text > tempitem7quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem7quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q7.Text = t_quantity.Text
                    End If
                End If
                If temp = 8 Then
                    If t_quantity.Text > tempitem8quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem8quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q8.Text = t_quantity.Text
                    End If
                End If
                ' Row 9 is the last row the invoice holds. A temp outside 1 to 9 matches none of
                ' these branches.
                If temp = 9 Then
                    If t_quantity.Text > tempitem9quantity Then
                        MsgBox("The quantity you are attempting to enter is greater than the available quantity. The available quantity for this item is " & tempitem9quantity & ".", MsgBoxStyle.Exclamation, "Insufficient available quantity.")
                        Exit Sub
                    Else
                        newinvoice.l_q9.Text = t_quantity.Text
                    End If
                End If
                ' This line is reached after a successful write, and also when temp matched no
                ' branch, in which case the dialog closes with nothing written to the invoice.
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The handler removes row temp from the invoice by moving each row below it up one place, so
    ''' the filled rows stay together from row 1 with no gap. Rows above temp are never touched. The
    ''' branch for temp = k performs 9 − k row copies before clearing row 9. The invoice total is
    ''' recalculated only on Yes.
    ''' </summary>
    Private Sub b_void_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_void.Click
        Dim response As Short
        ' MsgBox returns a MsgBoxResult, which is stored here in a Short and compared with vbYes.
        ' Adding Exclamation to YesNo combines an icon style and a button set into one flags
        ' value.
        response = MsgBox("Are you sure you want to void this item?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Void item?")
        ' Any answer but Yes skips the removal, but the dialog still closes below.
        If response = vbYes Then
            ' Rows are copied in ascending order so that each source row is read before it is
            ' overwritten, each row's stock record (tempitemN) with its labels. Copying from the bottom up would spread one row's values down the rest
            ' of the invoice.
            If temp = 1 Then
                ' Voiding row 1 shifts the most, with eight row copies. Example with rows A, B and
                ' C filled: row 1 becomes B, row 2 becomes C, and row 3 takes the empty row 4, and
                ' so on down, leaving two visible rows.
                newinvoice.l_q1.Text = newinvoice.l_q2.Text
                ' tempitem1quantity and tempitem1location move with row 1's labels because OK
                ' checks a later edit of row 1 against tempitem1quantity. Leaving them behind
                ' would test the moved item against the removed item's figure.
                tempitem1quantity = tempitem2quantity
                tempitem1location = tempitem2location
                newinvoice.l_num1.Text = newinvoice.l_num2.Text
                newinvoice.l_d1.Text = newinvoice.l_d2.Text
                newinvoice.l_p1.Text = newinvoice.l_p2.Text
                newinvoice.l_t1.Text = newinvoice.l_t2.Text
                newinvoice.l_total1.Text = newinvoice.l_total2.Text

                newinvoice.l_q2.Text = newinvoice.l_q3.Text
                tempitem2quantity = tempitem3quantity
                tempitem2location = tempitem3location
                newinvoice.l_num2.Text = newinvoice.l_num3.Text
                newinvoice.l_d2.Text = newinvoice.l_d3.Text
                newinvoice.l_p2.Text = newinvoice.l_p3.Text
                newinvoice.l_t2.Text = newinvoice.l_t3.Text
                newinvoice.l_total2.Text = newinvoice.l_total3.Text

                newinvoice.l_q3.Text = newinvoice.l_q4.Text
                tempitem3quantity = tempitem4quantity
                tempitem3location = tempitem4location
                newinvoice.l_num3.Text = newinvoice.l_num4.Text
                newinvoice.l_d3.Text = newinvoice.l_d4.Text
                newinvoice.l_p3.Text = newinvoice.l_p4.Text
                newinvoice.l_t3.Text = newinvoice.l_t4.Text
                newinvoice.l_total3.Text = newinvoice.l_total4.Text

                newinvoice.l_q4.Text = newinvoice.l_q5.Text
                tempitem4quantity = tempitem5quantity
                tempitem4location = tempitem5location
                newinvoice.l_num4.Text = newinvoice.l_num5.Text
                newinvoice.l_d4.Text = newinvoice.l_d5.Text
                newinvoice.l_p4.Text = newinvoice.l_p5.Text
                newinvoice.l_t4.Text = newinvoice.l_t5.Text
                newinvoice.l_total4.Text = newinvoice.l_total5.Text

                newinvoice.l_q5.Text = newinvoice.l_q6.Text
                tempitem5quantity = tempitem6quantity
                tempitem5location = tempitem6location
                newinvoice.l_num5.Text = newinvoice.l_num6.Text
                newinvoice.l_d5.Text = newinvoice.l_d6.Text
                newinvoice.l_p5.Text = newinvoice.l_p6.Text
                newinvoice.l_t5.Text = newinvoice.l_t6.Text
                newinvoice.l_total5.Text = newinvoice.l_total6.Text

                newinvoice.l_q6.Text = newinvoice.l_q7.Text
                tempitem6quantity = tempitem7quantity
                tempitem6location = tempitem7location
                newinvoice.l_num6.Text = newinvoice.l_num7.Text
                newinvoice.l_d6.Text = newinvoice.l_d7.Text
                newinvoice.l_p6.Text = newinvoice.l_p7.Text
                newinvoice.l_t6.Text = newinvoice.l_t7.Text
                newinvoice.l_total6.Text = newinvoice.l_total7.Text

                newinvoice.l_q7.Text = newinvoice.l_q8.Text
                tempitem7quantity = tempitem8quantity
                tempitem7location = tempitem8location
                newinvoice.l_num7.Text = newinvoice.l_num8.Text
                newinvoice.l_d7.Text = newinvoice.l_d8.Text
                newinvoice.l_p7.Text = newinvoice.l_p8.Text
                newinvoice.l_t7.Text = newinvoice.l_t8.Text
                newinvoice.l_total7.Text = newinvoice.l_total8.Text

                ' The last copy pulls row 9 into row 8. There is no row 10, so row 9 is cleared
                ' next instead of being filled from below.
                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                ' Row 9's l_q9, l_num9, l_d9, l_p9 and l_t9 labels are emptied so that the old
                ' last row does not appear twice, once in row 8 and once in row 9.
                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 2 runs the same sequence one row lower: row 1 is left as it is, and
            ' seven copies move rows 3 to 9 up into rows 2 to 8.
            If temp = 2 Then
                newinvoice.l_q2.Text = newinvoice.l_q3.Text
                tempitem2quantity = tempitem3quantity
                tempitem2location = tempitem3location
                newinvoice.l_num2.Text = newinvoice.l_num3.Text
                newinvoice.l_d2.Text = newinvoice.l_d3.Text
                newinvoice.l_p2.Text = newinvoice.l_p3.Text
                newinvoice.l_t2.Text = newinvoice.l_t3.Text
                newinvoice.l_total2.Text = newinvoice.l_total3.Text

                newinvoice.l_q3.Text = newinvoice.l_q4.Text
                tempitem3quantity = tempitem4quantity
                tempitem3location = tempitem4location
                newinvoice.l_num3.Text = newinvoice.l_num4.Text
                newinvoice.l_d3.Text = newinvoice.l_d4.Text
                newinvoice.l_p3.Text = newinvoice.l_p4.Text
                newinvoice.l_t3.Text = newinvoice.l_t4.Text
                newinvoice.l_total3.Text = newinvoice.l_total4.Text

                newinvoice.l_q4.Text = newinvoice.l_q5.Text
                tempitem4quantity = tempitem5quantity
                tempitem4location = tempitem5location
                newinvoice.l_num4.Text = newinvoice.l_num5.Text
                newinvoice.l_d4.Text = newinvoice.l_d5.Text
                newinvoice.l_p4.Text = newinvoice.l_p5.Text
                newinvoice.l_t4.Text = newinvoice.l_t5.Text
                newinvoice.l_total4.Text = newinvoice.l_total5.Text

                newinvoice.l_q5.Text = newinvoice.l_q6.Text
                tempitem5quantity = tempitem6quantity
                tempitem5location = tempitem6location
                newinvoice.l_num5.Text = newinvoice.l_num6.Text
                newinvoice.l_d5.Text = newinvoice.l_d6.Text
                newinvoice.l_p5.Text = newinvoice.l_p6.Text
                newinvoice.l_t5.Text = newinvoice.l_t6.Text
                newinvoice.l_total5.Text = newinvoice.l_total6.Text

                newinvoice.l_q6.Text = newinvoice.l_q7.Text
                tempitem6quantity = tempitem7quantity
                tempitem6location = tempitem7location
                newinvoice.l_num6.Text = newinvoice.l_num7.Text
                newinvoice.l_d6.Text = newinvoice.l_d7.Text
                newinvoice.l_p6.Text = newinvoice.l_p7.Text
                newinvoice.l_t6.Text = newinvoice.l_t7.Text
                newinvoice.l_total6.Text = newinvoice.l_total7.Text

                newinvoice.l_q7.Text = newinvoice.l_q8.Text
                tempitem7quantity = tempitem8quantity
                tempitem7location = tempitem8location
                newinvoice.l_num7.Text = newinvoice.l_num8.Text
                newinvoice.l_d7.Text = newinvoice.l_d8.Text
                newinvoice.l_p7.Text = newinvoice.l_p8.Text
                newinvoice.l_t7.Text = newinvoice.l_t8.Text
                newinvoice.l_total7.Text = newinvoice.l_total8.Text

                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 3 leaves rows 1 and 2 alone, and six copies move rows 4 to 9 up into
            ' rows 3 to 8.
            If temp = 3 Then
                newinvoice.l_q3.Text = newinvoice.l_q4.Text
                tempitem3quantity = tempitem4quantity
                tempitem3location = tempitem4location
                newinvoice.l_num3.Text = newinvoice.l_num4.Text
                newinvoice.l_d3.Text = newinvoice.l_d4.Text
                newinvoice.l_p3.Text = newinvoice.l_p4.Text
                newinvoice.l_t3.Text = newinvoice.l_t4.Text
                newinvoice.l_total3.Text = newinvoice.l_total4.Text

                newinvoice.l_q4.Text = newinvoice.l_q5.Text
                tempitem4quantity = tempitem5quantity
                tempitem4location = tempitem5location
                newinvoice.l_num4.Text = newinvoice.l_num5.Text
                newinvoice.l_d4.Text = newinvoice.l_d5.Text
                newinvoice.l_p4.Text = newinvoice.l_p5.Text
                newinvoice.l_t4.Text = newinvoice.l_t5.Text
                newinvoice.l_total4.Text = newinvoice.l_total5.Text

                newinvoice.l_q5.Text = newinvoice.l_q6.Text
                tempitem5quantity = tempitem6quantity
                tempitem5location = tempitem6location
                newinvoice.l_num5.Text = newinvoice.l_num6.Text
                newinvoice.l_d5.Text = newinvoice.l_d6.Text
                newinvoice.l_p5.Text = newinvoice.l_p6.Text
                newinvoice.l_t5.Text = newinvoice.l_t6.Text
                newinvoice.l_total5.Text = newinvoice.l_total6.Text

                newinvoice.l_q6.Text = newinvoice.l_q7.Text
                tempitem6quantity = tempitem7quantity
                tempitem6location = tempitem7location
                newinvoice.l_num6.Text = newinvoice.l_num7.Text
                newinvoice.l_d6.Text = newinvoice.l_d7.Text
                newinvoice.l_p6.Text = newinvoice.l_p7.Text
                newinvoice.l_t6.Text = newinvoice.l_t7.Text
                newinvoice.l_total6.Text = newinvoice.l_total7.Text

                newinvoice.l_q7.Text = newinvoice.l_q8.Text
                tempitem7quantity = tempitem8quantity
                tempitem7location = tempitem8location
                newinvoice.l_num7.Text = newinvoice.l_num8.Text
                newinvoice.l_d7.Text = newinvoice.l_d8.Text
                newinvoice.l_p7.Text = newinvoice.l_p8.Text
                newinvoice.l_t7.Text = newinvoice.l_t8.Text
                newinvoice.l_total7.Text = newinvoice.l_total8.Text

                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 4 makes five copies, moving rows 5 to 9 into rows 4 to 8.
            If temp = 4 Then
                newinvoice.l_q4.Text = newinvoice.l_q5.Text
                tempitem4quantity = tempitem5quantity
                tempitem4location = tempitem5location
                newinvoice.l_num4.Text = newinvoice.l_num5.Text
                newinvoice.l_d4.Text = newinvoice.l_d5.Text
                newinvoice.l_p4.Text = newinvoice.l_p5.Text
                newinvoice.l_t4.Text = newinvoice.l_t5.Text
                newinvoice.l_total4.Text = newinvoice.l_total5.Text

                newinvoice.l_q5.Text = newinvoice.l_q6.Text
                tempitem5quantity = tempitem6quantity
                tempitem5location = tempitem6location
                newinvoice.l_num5.Text = newinvoice.l_num6.Text
                newinvoice.l_d5.Text = newinvoice.l_d6.Text
                newinvoice.l_p5.Text = newinvoice.l_p6.Text
                newinvoice.l_t5.Text = newinvoice.l_t6.Text
                newinvoice.l_total5.Text = newinvoice.l_total6.Text

                newinvoice.l_q6.Text = newinvoice.l_q7.Text
                tempitem6quantity = tempitem7quantity
                tempitem6location = tempitem7location
                newinvoice.l_num6.Text = newinvoice.l_num7.Text
                newinvoice.l_d6.Text = newinvoice.l_d7.Text
                newinvoice.l_p6.Text = newinvoice.l_p7.Text
                newinvoice.l_t6.Text = newinvoice.l_t7.Text
                newinvoice.l_total6.Text = newinvoice.l_total7.Text

                newinvoice.l_q7.Text = newinvoice.l_q8.Text
                tempitem7quantity = tempitem8quantity
                tempitem7location = tempitem8location
                newinvoice.l_num7.Text = newinvoice.l_num8.Text
                newinvoice.l_d7.Text = newinvoice.l_d8.Text
                newinvoice.l_p7.Text = newinvoice.l_p8.Text
                newinvoice.l_t7.Text = newinvoice.l_t8.Text
                newinvoice.l_total7.Text = newinvoice.l_total8.Text

                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 5 makes four copies, moving rows 6 to 9 into rows 5 to 8.
            If temp = 5 Then
                newinvoice.l_q5.Text = newinvoice.l_q6.Text
                tempitem5quantity = tempitem6quantity
                tempitem5location = tempitem6location
                newinvoice.l_num5.Text = newinvoice.l_num6.Text
                newinvoice.l_d5.Text = newinvoice.l_d6.Text
                newinvoice.l_p5.Text = newinvoice.l_p6.Text
                newinvoice.l_t5.Text = newinvoice.l_t6.Text
                newinvoice.l_total5.Text = newinvoice.l_total6.Text

                newinvoice.l_q6.Text = newinvoice.l_q7.Text
                tempitem6quantity = tempitem7quantity
                tempitem6location = tempitem7location
                newinvoice.l_num6.Text = newinvoice.l_num7.Text
                newinvoice.l_d6.Text = newinvoice.l_d7.Text
                newinvoice.l_p6.Text = newinvoice.l_p7.Text
                newinvoice.l_t6.Text = newinvoice.l_t7.Text
                newinvoice.l_total6.Text = newinvoice.l_total7.Text

                newinvoice.l_q7.Text = newinvoice.l_q8.Text
                tempitem7quantity = tempitem8quantity
                tempitem7location = tempitem8location
                newinvoice.l_num7.Text = newinvoice.l_num8.Text
                newinvoice.l_d7.Text = newinvoice.l_d8.Text
                newinvoice.l_p7.Text = newinvoice.l_p8.Text
                newinvoice.l_t7.Text = newinvoice.l_t8.Text
                newinvoice.l_total7.Text = newinvoice.l_total8.Text

                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 6 makes three copies, moving rows 7 to 9 into rows 6 to 8.
            If temp = 6 Then
                newinvoice.l_q6.Text = newinvoice.l_q7.Text
                tempitem6quantity = tempitem7quantity
                tempitem6location = tempitem7location
                newinvoice.l_num6.Text = newinvoice.l_num7.Text
                newinvoice.l_d6.Text = newinvoice.l_d7.Text
                newinvoice.l_p6.Text = newinvoice.l_p7.Text
                newinvoice.l_t6.Text = newinvoice.l_t7.Text
                newinvoice.l_total6.Text = newinvoice.l_total7.Text

                newinvoice.l_q7.Text = newinvoice.l_q8.Text
                tempitem7quantity = tempitem8quantity
                tempitem7location = tempitem8location
                newinvoice.l_num7.Text = newinvoice.l_num8.Text
                newinvoice.l_d7.Text = newinvoice.l_d8.Text
                newinvoice.l_p7.Text = newinvoice.l_p8.Text
                newinvoice.l_t7.Text = newinvoice.l_t8.Text
                newinvoice.l_total7.Text = newinvoice.l_total8.Text

                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 7 makes two copies: row 8 into row 7, then row 9 into row 8.
            If temp = 7 Then
                newinvoice.l_q7.Text = newinvoice.l_q8.Text
                tempitem7quantity = tempitem8quantity
                tempitem7location = tempitem8location
                newinvoice.l_num7.Text = newinvoice.l_num8.Text
                newinvoice.l_d7.Text = newinvoice.l_d8.Text
                newinvoice.l_p7.Text = newinvoice.l_p8.Text
                newinvoice.l_t7.Text = newinvoice.l_t8.Text
                newinvoice.l_total7.Text = newinvoice.l_total8.Text

                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 8 moves only row 9 up, into row 8, before clearing row 9.
            If temp = 8 Then
                newinvoice.l_q8.Text = newinvoice.l_q9.Text
                tempitem8quantity = tempitem9quantity
                tempitem8location = tempitem9location
                newinvoice.l_num8.Text = newinvoice.l_num9.Text
                newinvoice.l_d8.Text = newinvoice.l_d9.Text
                newinvoice.l_p8.Text = newinvoice.l_p9.Text
                newinvoice.l_t8.Text = newinvoice.l_t9.Text

                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If

            ' Voiding row 9 has nothing below it to pull up, so the row is only cleared, and rows
            ' 1 to 8 keep their contents.
            If temp = 9 Then
                newinvoice.l_q9.Text = ""
                newinvoice.l_num9.Text = ""
                newinvoice.l_d9.Text = ""
                newinvoice.l_p9.Text = ""
                newinvoice.l_t9.Text = ""
            End If
            ' This call runs after whichever branch moved the rows, so the total reflects the
            ' shortened invoice. It also runs when temp matched no branch, recomputing an invoice
            ' that did not change.
            newinvoice.calc_new_total()
        End If
        ' Void never reads t_quantity, so any number typed before pressing Void is discarded when
        ' the dialog closes.
        Me.Close()
    End Sub
End Class
