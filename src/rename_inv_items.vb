''' <summary>
''' Lets the user rename three optional invoice items. On load, the names held in iren2, iren3 and
''' iren4 fill both the edit boxes and the labels. OK writes the new names to open file number 1 at
''' fixed positions and copies them into the newinvoice form. Cancel closes without writing.
''' </summary>
Public Class rename_inv_items

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        MsgBox("Previously created invoices will retain their previous values when reviewing them.")
        temp2 = "                              "
        ' The 30-space temp2 is written at 785 first, so leftover characters of an older, longer
        ' name are blanked before the new names go over them.
        vloc = 785
        FilePut(1, temp2, vloc)
        FilePut(1, t_optional2.Text, vloc)
        ' The names are stored 10 positions apart: item 2 at 785, item 3 at 795 and item 4 at 805.
        vloc = 795
        FilePut(1, t_optional3.Text, vloc)
        vloc = 805
        FilePut(1, t_optional4.Text, vloc)
        ' The open invoice shows and saves the new names.
        newinvoice.l_option2.Text = t_optional2.Text
        newinvoice.l_option3.Text = t_optional3.Text
        newinvoice.l_option4.Text = t_optional4.Text
        Me.Close()

    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub

    Private Sub rename_inv_items_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before iren2 to iren4 are read, so the form shows the values it leaves in them.
        Main.get_basic_data()
        t_optional2.Text = iren2
        t_optional3.Text = iren3
        t_optional4.Text = iren4
        ' The labels keep showing the stored names while the boxes are edited.
        l_option2.Text = iren2
        l_option3.Text = iren3
        l_option4.Text = iren4
    End Sub

    Private Sub t_optional2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional2.Click
        ' Selecting everything on click or focus lets typing replace the whole name at once.
        t_optional2.SelectAll()
    End Sub

    Private Sub t_optional3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional3.Click
        t_optional3.SelectAll()
    End Sub

    Private Sub t_optional4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional4.Click
        t_optional4.SelectAll()
    End Sub

    Private Sub t_optional2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional2.GotFocus
        t_optional2.SelectAll()
    End Sub

    Private Sub t_optional3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional3.GotFocus
        t_optional3.SelectAll()
    End Sub

    Private Sub t_optional4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional4.GotFocus
        t_optional4.SelectAll()
    End Sub

    Private Sub t_optional2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_optional2.KeyPress, t_optional3.KeyPress, t_optional4.KeyPress

        ' Enter is sent on as a Tab to move to the next control, and Handled keeps the Enter
        ' itself out of the box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{tab}")
            e.Handled = True
        End If

    End Sub

    Private Sub t_optional1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        ' Opens the support page in the default browser.
        Process.Start("http://support-forum.example/index.htm")
    End Sub

    Private Sub t_optional2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional2.TextChanged

    End Sub

    Private Sub t_optional3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional3.TextChanged

    End Sub

    Private Sub t_optional4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_optional4.TextChanged

    End Sub
End Class
