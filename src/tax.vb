''' <summary>
''' A dialog that changes the tax on one invoice row, chosen by the shared index temp (1 to 9), and
''' writes the result straight into the labels of the newinvoice form. OK takes a confirmed rate,
''' saves it to record 750 of open file number 1, and recalculates that row's tax and total. No Tax
''' takes the row's shown tax out of its total. Cancel just closes. temp must be set before the form
''' is shown; any other value leaves every row label alone. taxable, taxes, response and vloc are
''' shared state declared outside this class.
''' </summary>
Public Class tax

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        ' taxable is read from the clicked row and set to True before the rate is validated, so an
        ' answer of Yes stays in effect even if the entered rate is then rejected.
        taxable = newinvoice.row_taxed(temp)
        If taxable = False Then
            ' Answering No leaves the stored rate, the file and every label unchanged.
            response = MsgBox( _
        "You are adding tax to a non-taxable item. Are you sure?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Add tax?")
            If response = MsgBoxResult.No Then
                Exit Sub
            End If
            taxable = True
        End If
        ' OrElse means CDec runs only on numeric text. Negative rates are rejected here and rates
        ' above 99 just below, so 0 through 99 inclusive get through.
        If Not IsNumeric(t_tax.Text) OrElse CDec(t_tax.Text) < 0 Then
            ' The designer limits the text to 5 characters; the rate must be from 0 to 99.
            MsgBox("The tax amount you've entered is invalid. It must be numeric value from 0.xx to 99.", MsgBoxStyle.Exclamation, "Invalid tax")
            Exit Sub
        End If
        taxes = CDec(t_tax.Text)
        If taxes > 99 Then
            MsgBox("You've entered an impossible tax amount. If taxes are that high we would all be bankrupt.", MsgBoxStyle.Exclamation, "Tax is too high")
            Exit Sub
        End If
        MsgBox("Please note: Changing the tax here also changes it for future taxable sales. You can change it at any time in settings. Additionally, any current items on the invoice other than the one you are editing, will not be altered until also edited. All added sales on your current invoice will use the new tax you set.")
        ' The rate is written as a Decimal at record 750 of file number 1, which must already be
        ' open. This write happens before any row is updated.
        vloc = 750
        FilePut(1, taxes, vloc)

        ' Only the block whose number equals temp runs. Quantity and price are read back from the
        ' row's labels, so their text must convert to Decimal or the implicit conversion throws.
        If taxes > 0 Then
            Dim thetax As Decimal
            Dim tempprice As Decimal
            Dim tempquant As Decimal
            Dim templinetotal As Decimal
            Dim totaller As Decimal
            If temp = 1 Then
                tempquant = newinvoice.l_q1.Text
                tempprice = newinvoice.l_p1.Text
                ' Example: quantity 2, price 10, rate 8 gives (20 / 100) * 8 = 1.6 tax and a line
                ' total of 21.6.
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t1.Text = thetax
                ' The tax label first gets the raw Decimal and is then reformatted as currency
                ' from its own text. Line totals for rows 1 to 8 are stored unformatted.
                newinvoice.l_t1.Text = FormatCurrency(newinvoice.l_t1.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total1.Text = templinetotal
            End If
            If temp = 2 Then
                tempquant = newinvoice.l_q2.Text
                tempprice = newinvoice.l_p2.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t2.Text = thetax
                newinvoice.l_t2.Text = FormatCurrency(newinvoice.l_t2.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total2.Text = templinetotal
            End If
            If temp = 3 Then
                tempquant = newinvoice.l_q3.Text
                tempprice = newinvoice.l_p3.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t3.Text = thetax
                newinvoice.l_t3.Text = FormatCurrency(newinvoice.l_t3.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total3.Text = templinetotal
            End If
            If temp = 4 Then
                tempquant = newinvoice.l_q4.Text
                tempprice = newinvoice.l_p4.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t4.Text = thetax
                newinvoice.l_t4.Text = FormatCurrency(newinvoice.l_t4.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total4.Text = templinetotal
            End If
            If temp = 5 Then
                tempquant = newinvoice.l_q5.Text
                tempprice = newinvoice.l_p5.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t5.Text = thetax
                newinvoice.l_t5.Text = FormatCurrency(newinvoice.l_t5.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total5.Text = templinetotal
            End If
            If temp = 6 Then
                tempquant = newinvoice.l_q6.Text
                tempprice = newinvoice.l_p6.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t6.Text = thetax
                newinvoice.l_t6.Text = FormatCurrency(newinvoice.l_t6.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total6.Text = templinetotal
            End If
            If temp = 7 Then
                tempquant = newinvoice.l_q7.Text
                tempprice = newinvoice.l_p7.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t7.Text = thetax
                newinvoice.l_t7.Text = FormatCurrency(newinvoice.l_t7.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total7.Text = templinetotal
            End If
            If temp = 8 Then
                tempquant = newinvoice.l_q8.Text
                tempprice = newinvoice.l_p8.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t8.Text = thetax
                newinvoice.l_t8.Text = FormatCurrency(newinvoice.l_t8.Text)
                templinetotal = thetax + (tempprice * tempquant)
                newinvoice.l_total8.Text = templinetotal
            End If
            ' Row 9 is handled differently. Its total label gets its own taxed amount plus the
            ' current totals of rows 1 to 8, and it is the only total formatted as currency.
            If temp = 9 Then
                tempquant = newinvoice.l_q9.Text
                tempprice = newinvoice.l_p9.Text
                thetax = ((tempquant * tempprice) / 100) * taxes
                newinvoice.l_t9.Text = thetax
                newinvoice.l_t9.Text = FormatCurrency(newinvoice.l_t9.Text)
                ' Each of the eight total labels must hold text convertible to Decimal at this
                ' point.
                Dim t1, t2, t3, t4, t5, t6, t7, t8 As Decimal
                t1 = newinvoice.l_total1.Text
                t2 = newinvoice.l_total2.Text
                t3 = newinvoice.l_total3.Text
                t4 = newinvoice.l_total4.Text
                t5 = newinvoice.l_total5.Text
                t6 = newinvoice.l_total6.Text
                t7 = newinvoice.l_total7.Text
                t8 = newinvoice.l_total8.Text
                ' Example: row 9 with tax 1.6 and a net of 20, with rows 1 to 8 totalling 50,
                ' gives 71.6.
                totaller = thetax + (tempprice * tempquant) + t1 + t2 + t3 + t4 + t5 + t6 + t7 + t8
                newinvoice.l_total9.Text = totaller
                newinvoice.l_total9.Text = FormatCurrency(newinvoice.l_total9.Text)
            End If
            ' The caption is updated only for a positive rate; a zero rate leaves the previous
            ' caption.
            newinvoice.Label10.Text = "Tax " & taxes & "%"
        End If
        ' A zero rate only resets the tax text for the row. The line total is not recalculated, so
        ' tax already included in it stays there.
        If taxes = 0 Then
            If temp = 1 Then
                newinvoice.l_t1.Text = "0.00"
            End If
            If temp = 2 Then
                newinvoice.l_t2.Text = "0.00"
            End If
            If temp = 3 Then
                newinvoice.l_t3.Text = "0.00"
            End If
            If temp = 4 Then
                newinvoice.l_t4.Text = "0.00"
            End If
            If temp = 5 Then
                newinvoice.l_t5.Text = "0.00"
            End If
            If temp = 6 Then
                newinvoice.l_t6.Text = "0.00"
            End If
            If temp = 7 Then
                newinvoice.l_t7.Text = "0.00"
            End If
            If temp = 8 Then
                newinvoice.l_t8.Text = "0.00"
            End If
            If temp = 9 Then
                newinvoice.l_t9.Text = "0.00"
            End If
        End If
        ' The form closes only on this path; each rejection above returns and leaves the dialog
        ' open for another try.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching the rate, the file or the invoice.
    ''' </summary>
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Strips tax from the row selected by temp, using the tax already shown rather than
    ''' recomputing it. The stored rate and the file are not touched.
    ''' </summary>
    Private Sub b_notax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_notax.Click
        Dim totaler, tax As Decimal
        If temp = 1 Then
            totaler = newinvoice.l_total1.Text
            tax = newinvoice.l_t1.Text
            ' Example: a total of 21.6 with tax 1.6 leaves 20. Both labels must convert to
            ' Decimal.
            totaler = totaler - tax
            newinvoice.l_total1.Text = totaler
            newinvoice.l_t1.Text = "$0.00"
        End If
        If temp = 2 Then
            totaler = newinvoice.l_total2.Text
            tax = newinvoice.l_t2.Text
            totaler = totaler - tax
            ' The reduced total is written unformatted, while the tax label is set to a
            ' currency-style zero.
            newinvoice.l_total2.Text = totaler
            newinvoice.l_t2.Text = "$0.00"
        End If
        If temp = 3 Then
            totaler = newinvoice.l_total3.Text
            tax = newinvoice.l_t3.Text
            totaler = totaler - tax
            newinvoice.l_total3.Text = totaler
            newinvoice.l_t3.Text = "$0.00"
        End If
        If temp = 4 Then
            totaler = newinvoice.l_total4.Text
            tax = newinvoice.l_t4.Text
            totaler = totaler - tax
            newinvoice.l_total4.Text = totaler
            newinvoice.l_t4.Text = "$0.00"
        End If
        If temp = 5 Then
            totaler = newinvoice.l_total5.Text
            tax = newinvoice.l_t5.Text
            totaler = totaler - tax
            newinvoice.l_total5.Text = totaler
            newinvoice.l_t5.Text = "$0.00"
        End If
        If temp = 6 Then
            totaler = newinvoice.l_total6.Text
            tax = newinvoice.l_t6.Text
            totaler = totaler - tax
            newinvoice.l_total6.Text = totaler
            newinvoice.l_t6.Text = "$0.00"
        End If
        If temp = 7 Then
            totaler = newinvoice.l_total7.Text
            tax = newinvoice.l_t7.Text
            totaler = totaler - tax
            newinvoice.l_total7.Text = totaler
            newinvoice.l_t7.Text = "$0.00"
        End If
        If temp = 8 Then
            totaler = newinvoice.l_total8.Text
            tax = newinvoice.l_t8.Text
            totaler = totaler - tax
            newinvoice.l_total8.Text = totaler
            newinvoice.l_t8.Text = "$0.00"
        End If
        If temp = 9 Then
            totaler = newinvoice.l_total9.Text
            tax = newinvoice.l_t9.Text
            totaler = totaler - tax
            newinvoice.l_total9.Text = totaler
            newinvoice.l_t9.Text = "$0.00"
        End If
        ' Clearing the shared flag affects only later code that reads taxable. b_ok_Click reloads
        ' it from row_taxed before using it.
        taxable = False
        Me.Close()
    End Sub
End Class
