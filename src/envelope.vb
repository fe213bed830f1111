''' <summary>
''' Shows an envelope layout whose sender lines are filled from cname, caddr1 and caddr2 on load.
''' Printing hides the buttons and label borders, lets the user pick a page setup, copies that setup
''' into PrintEnvelope's printer settings and prints. The form then closes whether or not anything
''' was printed.
''' </summary>
Public Class envelope

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub

    Private Sub b_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_print.Click
        ' Buttons and borders are hidden so they stay off the printed envelope; the form closes
        ' afterwards, so they are never restored.
        b_print.Visible = False
        b_cancel.Visible = False
        b_help.Visible = False

        l_from1.BorderStyle = BorderStyle.None
        l_from2.BorderStyle = BorderStyle.None
        l_from3.BorderStyle = BorderStyle.None
        l_to1.BorderStyle = BorderStyle.None
        l_to2.BorderStyle = BorderStyle.None
        l_to3.BorderStyle = BorderStyle.None
        Me.CenterToScreen()
        ' Repaints now so the hidden controls are gone before printing starts.
        Me.Refresh()

        ' PageSetupDialog needs a Document or settings assigned before ShowDialog, or it throws.
        PageSetupDialog1.Document = PrintDocument1
        If PageSetupDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            PrintEnvelope.PrinterSettings = PageSetupDialog1.PrinterSettings
            ' PrintForm prints with its printer settings' page layout: the page setup's choice goes there.
            PrintEnvelope.PrinterSettings.DefaultPageSettings.Landscape = PageSetupDialog1.PageSettings.Landscape
            PrintEnvelope.PrinterSettings.DefaultPageSettings.Margins = PageSetupDialog1.PageSettings.Margins
            PrintEnvelope.PrinterSettings.DefaultPageSettings.PaperSize = PageSetupDialog1.PageSettings.PaperSize
            ' On cancel or invalid printer settings nothing prints, yet the form still closes
            ' below.
            If PrintEnvelope.PrinterSettings.IsValid Then

                PrintEnvelope.Print()

            End If

        End If

        Me.Close()
    End Sub

    Private Sub envelope_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        l_from1.Text = cname.Trim
        l_from2.Text = caddr1.Trim
        l_from3.Text = caddr2.Trim

        ' Filled sender lines lose their border, while empty ones keep it as a visible blank slot.
        If l_from1.Text <> "" Then
            l_from1.BorderStyle = BorderStyle.None
        End If
        If l_from2.Text <> "" Then
            l_from2.BorderStyle = BorderStyle.None
        End If
        If l_from3.Text <> "" Then
            l_from3.BorderStyle = BorderStyle.None
        End If

    End Sub

    Private Sub l_from1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_from3.Click, l_from2.Click, l_from1.Click

        ' Only an admin can open the profile dialog from the sender lines.
        If admin <> True Then Exit Sub
        profile.ShowDialog()

    End Sub

    Private Sub l_to1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_to3.Click, l_to2.Click, l_to1.Click

        search_clients.ShowDialog()

    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        ' Opens the help page through the shell, normally in the default browser.
        Process.Start("http://help-forum.example/index.htm")
    End Sub

End Class
