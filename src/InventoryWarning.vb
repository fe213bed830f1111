''' <summary>
''' Shows warned items in ListBox1 next to a parallel hiddenbox, and opens the chosen item in the
''' inventory form's l_item list. The form removes that item and hides itself, or closes when it was
''' the last entry.
''' </summary>
Public Class InventoryWarning

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Both lists are emptied together so they stay in step before the form closes.
        ListBox1.Items.Clear()
        hiddenbox.Items.Clear()
        Me.Close()
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex = -1 Then
            Exit Sub
        Else
            hiddenbox.SelectedIndex = 0
            ' Steps hiddenbox from the top until its text equals the chosen entry, so it needs a
            ' hiddenbox entry with the same text.
            While ListBox1.Text <> hiddenbox.Text
                hiddenbox.SelectedIndex = hiddenbox.SelectedIndex + 1
            End While
        End If
    End Sub

    Private Sub InventoryWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_manage_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_manage_item.Click
        '' Select appropraite index on manage tab
        Dim j As Integer
        If ListBox1.SelectedIndex = -1 Then
            Exit Sub
        End If
        hiddenbox.SelectedIndex = 0
        While ListBox1.Text <> hiddenbox.Text
            hiddenbox.SelectedIndex = hiddenbox.SelectedIndex + 1
        End While
        searchstring = ListBox1.Text.Trim
        ' FindStringExact matches the whole padded description, ignoring case, so an item whose
        ' name starts another one is not taken for it; -1 leaves everything unchanged.
        j = inventory.l_item.FindStringExact(ListBox1.Text)

        If j <> -1 Then
            inventory.l_item.SetSelected(j, True)
            ' With other entries left, only the handled item is dropped and the form is hidden, so
            ' the rest can still be shown.
            If ListBox1.Items.Count > 1 Then
                ListBox1.Items.Remove(ListBox1.SelectedItem)
                Me.Hide()
            Else
                Me.Close()
            End If

        End If


    End Sub
End Class
