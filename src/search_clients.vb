' Lists client records from the file opened as number 2 and, when one is picked, reads that
' record's fields into shared variables and copies its address onto the envelope and new-invoice
' forms if they are open. Load reads the client count, then each record's name, filling two lists.
' Typing in the search box selects a matching name, which raises the selection handler. That
' handler recovers the record number by scanning the second list.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Public Class search_clients

    Private Sub t_search_item_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_search_item.TextChanged
        Dim ind As Integer

        ' An empty search box clears the selection, so the handler below loads nothing.
        If t_search_item.Text = "" Then
            l_client.SelectedIndex = -1
        Else
            searchstring = t_search_item.Text
            ' FindString returns the first item whose text starts with the typed string, ignoring
            ' case, or -1 if none does.
            ind = l_client.FindString(searchstring)
            If ind = -1 Then
                l_client.SelectedIndex = -1
            Else
                l_client.SetSelected(ind, True)
            End If
        End If

    End Sub

    Private Sub l_client_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_client.SelectedIndexChanged


        If l_client.SelectedIndex <> -1 Then
            ListBox1.SelectedIndex = 0
            temp = 0
            ' Steps through ListBox1 until its text matches the chosen name, leaving temp as the
            ' record number; if two records share a name, the first one wins.
            Do Until l_client.Text.Trim = ListBox1.Text.Trim
                temp = temp + 1
                ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            Loop
            ' The space padding sets each string's length, which FileGet uses as the number of
            ' characters to read: 30, 15 or 40.
            clname = "                              "
            claddr1 = "                              "
            claddr2 = "                              "
            clphone = "               "
            clfax = "               "
            clemail = "                                        "
            ' Record 2, for example, starts at 2010, which puts the status at 2170 and the money
            ' value at 2980.
            vloc = (temp * 1000) + 10
            FileGet(2, clname, vloc)
            vloc = vloc + 30
            FileGet(2, claddr1, vloc)
            vloc = vloc + 30
            FileGet(2, claddr2, vloc)
            vloc = vloc + 30
            FileGet(2, clphone, vloc)
            vloc = vloc + 30
            FileGet(2, clemail, vloc)
            vloc = vloc + 40
            FileGet(2, clstatus, vloc)
            vloc = vloc + 810
            cmoney_location = CInt(vloc)
            FileGet(2, cmoney, vloc)

            If envelope.Created Then

                envelope.l_to1.Text = clname.Trim   'set company address on envelope
                envelope.l_to2.Text = claddr1.Trim
                envelope.l_to3.Text = claddr2.Trim
                envelope.l_to1.BorderStyle = BorderStyle.None
                envelope.l_to2.BorderStyle = BorderStyle.None
                envelope.l_to3.BorderStyle = BorderStyle.None
            End If

            ' The email button appears only when the client's email and every sender setting are
            ' non-blank.
            If newinvoice.Created Then
                newinvoice.l_to.Text = "Ship to: " & clname.Trim  'set company address on invoice
                newinvoice.l_to1.Text = claddr1.Trim
                newinvoice.l_to2.Text = claddr2.Trim
                newinvoice.l_to3.Text = clphone.Trim
                ' make email button visible
                If clemail.Trim <> "" And cemail.Trim <> "" And EMLsmtp.Trim <> "" And EMLusername.Trim <> "" And EMLpassword.Trim <> "" Then
                    newinvoice.b_email.Visible = True
                Else
                    newinvoice.b_email.Visible = False
                End If
            End If
        End If


    End Sub

    Private Sub search_clients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vloc = 1
        temp = 0
        clname = "                              "
        FileGet(2, cnums, vloc)
        ' Each record is 1000 bytes, with the name 10 bytes in.
        Do Until temp = cnums
            vloc = (temp * 1000) + 10
            FileGet(2, clname, vloc)
            If clname.Trim <> "" Then
                vloc = vloc + 160
                FileGet(2, clstatus, vloc)
                ' Status 4 hides a client from the visible list, but the record still keeps its
                ' number.
                If clstatus <> 4 Then
                    l_client.Items.Add(clname)
                End If
            End If
            ' Every record goes into ListBox1, so that its index is the record number that the
            ' selection handler reads.
            ListBox1.Items.Add(clname)
            temp = temp + 1
        Loop

    End Sub


    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        Me.Close()
    End Sub
End Class
