''' <summary>
''' Checks a typed username and password against user records read from the file open as number 5.
''' On a match it shows the user's name on the Main form and enables its admin buttons only when the
''' record's admin flag is set. Clicking either text box clears the status label, so an "Invalid"
''' notice disappears once the user starts editing.
''' </summary>
Public Class loginall
    Private Sub t_username_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_username.Click
        t_username.SelectAll()
        l_access_status.Text = ""
    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        If t_username.Text.Trim = "" Then
            MsgBox("You must enter a username.")
            t_username.SelectAll()
            Exit Sub
        End If
        If t_password.Text.Trim = "" Then
            MsgBox("You must enter a password.")
            t_password.SelectAll()
            Exit Sub
        End If

        ' The user count is read from position 10; file number 5 must already be open or FileGet
        ' fails.
        temp = 0
        vloc = 10
        FileGet(5, numusers, vloc)

        Do While temp <> numusers
            ' The space-filled buffers set how many characters each FileGet reads: 10 for the
            ' name, 20 each for username and password.
            empfname = "          "
            euser = "                    "
            epass = "                    "
            ' Records are 110 wide and start at position 20; for temp = 2 the name is at 240, the
            ' username at 270, the password at 290 and the admin flag at 310.
            vloc = (temp * 110) + 20
            temp = temp + 1
            FileGet(5, empfname, vloc, False)
            ' A blank name marks an empty slot, which is skipped.
            If empfname.Trim <> "" Then
                vloc = vloc + 30
                FileGet(5, euser, vloc, False)
                vloc = vloc + 20
                FileGet(5, epass, vloc, False)
                vloc = vloc + 20
                FileGet(5, admin, vloc)
                ' Stored values are trimmed but the typed ones are not, so leading or trailing
                ' spaces in the input make the match fail.
                If euser.Trim = t_username.Text And epass.Trim = t_password.Text Then
                    My.Forms.Main.l_cusername.Text = empfname.Trim
                    If admin = False Then
                        My.Forms.Main.b_client_profile.Enabled = False
                        My.Forms.Main.b_inventory.Enabled = False
                        My.Forms.Main.b_business_profile.Enabled = False
                        My.Forms.Main.b_settings.Enabled = False
                        My.Forms.Main.b_users.Enabled = False
                        My.Forms.Main.b_view_company_revenue.Enabled = False
                    Else
                        My.Forms.Main.b_client_profile.Enabled = True
                        My.Forms.Main.b_inventory.Enabled = True
                        My.Forms.Main.b_business_profile.Enabled = True
                        My.Forms.Main.b_settings.Enabled = True
                        My.Forms.Main.b_users.Enabled = True
                        My.Forms.Main.b_view_company_revenue.Enabled = True
                    End If
                    t_username.Text = ""
                    t_password.Text = ""
                    l_access_status.Visible = False
                    ' Setting temp to numusers would end the loop even without the Exit Sub.
                    temp = numusers
                    Me.Close()
                    Exit Sub
                End If
            End If
        Loop
        ' A good login hid the status above, so a failure shows it again.
        l_access_status.Text = "Invalid"
        l_access_status.Visible = True
    End Sub

    Private Sub t_password_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_password.Click
        t_password.SelectAll()
        l_access_status.Text = ""
    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        endtheprogram()

    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        Process.Start("http://www.vendor-help.example/AIA%20Pages/AA_Login.aspx")

    End Sub
End Class
