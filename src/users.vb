''' <summary>
''' Manages the program's user accounts, stored as fixed-size records in the already open file
''' number 5. The file holds a user count at byte position 10, then one 110-byte slot per user
''' starting at 20, with display name, user name, password, administrator flag and hire date at
''' offsets 0, 30, 50, 70 and 75. Loading and every save read all slots into ListBox1, which keeps
''' one entry per slot, blanked ones included, so its index equals the slot number; l_e_name lists
''' only the non-blank names for the user to pick. Typing in t_e_name selects the first matching
''' name, which loads that record into the fields and shows the edit and remove buttons. Add, edit,
''' remove and save share module-level variables such as numusers, vloc, temp and the record fields.
''' b_save chooses between overwriting the selected slot and appending a new one from the text of
''' l_add_edit_user.
''' </summary>
Public Class users
    ''' <summary>
    ''' Clearing l_add_edit_user here also ends edit mode, so a later save takes the add path unless
    ''' edit is clicked again; the search box, list selection and add and save buttons are left as
    ''' they are.
    ''' </summary>
    Sub clear_fields()
        l_full_name.Text = "" 'this just clears contents from existing fields
        t_e_full_name.Text = "" 'this just clears contents from existing fields
        l_username.Text = ""
        t_e_username.Text = ""
        l_password.Text = ""
        t_e_password.Text = ""
        l_with_company_since.Text = ""
        l_access_level.Text = ""
        o_employee.Checked = False
        o_manager.Checked = False
        l_access_level.Text = ""
        l_add_edit_user.Text = ""
        b_edit_user.Visible = False
        b_remove_user.Visible = False
    End Sub
    Private Sub users_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_e_name.Items.Clear()
        ListBox1.Items.Clear()
        t_e_name.Text = ""
        b_add_user.Visible = False
        clear_fields()
        ' temp counts the slots read; each name is read from the start of its slot, e.g. slot 2 at
        ' 2*110+20 = 240.
        temp = 0
        vloc = 10
        FileGet(5, numusers, vloc)
        While temp <> numusers
            vloc = (temp * 110) + 20
            FileGet(5, empfname, vloc)
            temp = temp + 1
            ' Every slot goes into ListBox1, blanks included, so its index stays equal to the slot
            ' number that edit and remove compute positions from; only non-blank names reach the
            ' visible list.
            ListBox1.Items.Add(empfname)
            If empfname.Trim <> "" Then
                l_e_name.Items.Add(empfname)
            End If
        End While
    End Sub

    Private Sub users_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isreg1 = True And isreg2 = True Then
            Info.Text = "AutoInvoice Accountant 2008 - Registered"
        End If
        If isreg1 = False Or isreg2 = False Then
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"
        End If
    End Sub


    Private Sub b_add_user_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add_user.Click
        ' This label text matters: b_save compares l_add_edit_user against "Editing user", and any
        ' other text, including this one, makes it append a new record.
        l_add_edit_user.Text = "Adding new user"
        b_save.Visible = True
        b_add_user.Visible = False
        b_edit_user.Visible = False
        b_remove_user.Visible = False
        t_e_full_name.Focus()
        ' New users default to the employee level and take the typed search text as display name;
        ' focus ends on the user name box because the second Focus call wins.
        o_employee.Checked = True
        t_e_full_name.Text = t_e_name.Text
        t_e_username.Text = ""
        t_e_password.Text = ""
        t_e_username.Focus()
    End Sub

    ''' <summary>
    ''' Like the other MouseMove handlers, this only puts a hint in the Info label.
    ''' </summary>
    Private Sub b_add_user_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_add_user.MouseMove
        Info.Text = "Click to add new user for this software."
    End Sub

    Private Sub b_edit_user_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edit_user.Click
        ' Only switches b_save into overwrite mode; the fields already hold the record loaded when
        ' the name was selected.
        l_add_edit_user.Text = "Editing user"
        b_save.Visible = True
    End Sub

    Private Sub b_edit_user_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_edit_user.MouseMove
        Info.Text = "Click to edit current user."
    End Sub

    Private Sub b_remove_user_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_remove_user.Click
        Dim temp3 As Short
        ' The last administrator stays, as when editing.
        FileGet(5, temp6, (ListBox1.SelectedIndex * 110) + 90)
        If temp6 = True Then
            FileGet(5, numusers, 10)
            temp = 0
            temp1 = 0
            ' Counts every slot whose flag is set; removed slots had their flag cleared, so they
            ' are not counted. With two administrators temp1 is 2 and removal goes on; with one it
            ' stops.
            While (temp) <> (numusers)
                vloc = (temp * 110) + 90
                temp = temp + 1
                FileGet(5, temp6, vloc)
                If temp6 = True Then temp1 = temp1 + 1
            End While
            If temp1 < 2 Then
                MsgBox("You would appear to be the only administrator at this time. There must always be at least 1 administrator!.")
                Exit Sub
            End If
        End If
        ' The MsgBox result is kept in a Short and compared with vbYes.
        temp3 = MsgBox("Are you sure you want to terminate this user's program access? Clicking yes will delete all information on this user.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete user access and information?")
        If temp3 = vbYes Then
            ' Name, user name and password are blanked and the admin flag cleared, so nothing of
            ' the user is kept and the user no longer counts as an administrator.
            vloc = (ListBox1.SelectedIndex * 110) + 20
            ' The slot is kept and numusers is not lowered, so later slots keep their positions;
            ' only l_e_name loses the entry, while ListBox1 still holds it.
            FilePut(5, "          ", vloc)
            FilePut(5, "                    ", vloc + 30)
            FilePut(5, "                    ", vloc + 50)
            FilePut(5, False, vloc + 70)
            l_e_name.Items.Remove(l_e_name.SelectedItem)
            MsgBox("User successfully removed.", 64, "Client removed")
            clear_fields()
            Me.Close()
            Main.Show()
        End If
    End Sub

    Private Sub b_remove_user_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_remove_user.MouseMove
        Info.Text = "Click to remove this user's account."
    End Sub

    Private Sub t_e_full_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_e_full_name.MouseMove
        Info.Text = "Type the employee's display name. 10 characters max."
    End Sub

    Private Sub t_e_username_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_e_username.MouseMove, t_e_password.MouseMove
        Info.Text = "This field should be unique and known only to the user."
    End Sub


    Private Sub o_employee_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles o_employee.MouseMove
        Info.Text = "Non administrators are restricted from access to all administrative functions in this program."
    End Sub


    Private Sub o_manager_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles o_manager.MouseMove
        Info.Text = "An administrator, A.K.A. manager has no restrictions in this program."
    End Sub


    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim emanager As Boolean
        ' Both checks trim, so fields of only spaces are refused; the display name is not checked,
        ' and a blank one is stored but left out of l_e_name on reload.
        If t_e_username.Text.Trim = "" Then
            MsgBox("You must enter a username for this user.")
            t_e_username.Focus()
            Exit Sub
        End If
        If t_e_password.Text.Trim = "" Then
            MsgBox("You must enter a password for this user.")
            t_e_password.Focus()
            Exit Sub
        End If
        empfname = t_e_full_name.Text
        euser = t_e_username.Text
        epass = t_e_password.Text

        If o_manager.Checked = True Then
            emanager = True
        Else
            emanager = False
        End If
        ' Edit mode is taken from the label set by b_edit_user_Click; otherwise a new user is
        ' appended.
        If l_add_edit_user.Text = "Editing user" Then
            If o_employee.Checked = True Then
                ' Demoting an administrator to employee runs the same administrator count as
                ' removal and stops if fewer than two flags are set.
                FileGet(5, temp6, (ListBox1.SelectedIndex * 110) + 90)
                If temp6 = True Then
                    FileGet(5, numusers, 10)
                    temp = 0
                    temp1 = 0
                    While (temp) <> (numusers)
                        vloc = (temp * 110) + 90
                        temp = temp + 1
                        FileGet(5, temp6, vloc)
                        If temp6 = True Then temp1 = temp1 + 1
                    End While
                    If temp1 < 2 Then
                        MsgBox("You would appear to be the only administrator at this time. There must always be at least 1 administrator!.")
                        Exit Sub
                    End If
                End If
            End If
            vloc = (ListBox1.SelectedIndex * 110) + 20
            ' Each text field is first overwritten with spaces of its width (10 or 20) before the
            ' new value, so a shorter value leaves no tail of the old one; e.g. writing "ab" over
            ' "abcdefgh" leaves "ab" and spaces, not "abcdefgh".
            FilePut(5, "          ", vloc)
            FilePut(5, empfname, vloc)
            vloc = vloc + 30
            FilePut(5, "                    ", vloc)
            FilePut(5, euser, vloc)
            vloc = vloc + 20
            FilePut(5, "                    ", vloc)
            FilePut(5, epass, vloc)
            vloc = vloc + 20
            FilePut(5, emanager, vloc)
            ' When the edited display name matches Main.l_cusername.Text, the signed-in session is
            ' demoted at once: Main's admin buttons are disabled and admin cleared, with no new
            ' login needed.
            If emanager = False And admin = True And empfname = Main.l_cusername.Text Then
                MsgBox("Now that you've selected to change your access level to basic user, you will be unable to access all admin screens.")
                Main.b_settings.Enabled = False
                Main.b_business_profile.Enabled = False
                Main.b_view_company_revenue.Enabled = False
                Main.b_client_profile.Enabled = False
                Main.b_inventory.Enabled = False
                Main.b_users.Enabled = False
                admin = False
                Me.Close()
            End If
        Else
            ' The count is raised from the in-memory numusers and written before the record. The
            ' new slot index is ListBox1.Items.Count, which equals the old count because ListBox1
            ' holds every slot; with 3 users the record starts at 3*110+20 = 350 and the count
            ' becomes 4.
            numusers = numusers + 1
            hiredate = DateTime.Today
            vloc = 10
            FilePut(5, numusers, vloc)
            vloc = (ListBox1.Items.Count * 110) + 20
            ' The slots are blanked first, as editing does, so loginall reads no zero bytes after
            ' the user name and password.
            FilePut(5, "          ", vloc)
            FilePut(5, empfname, vloc)
            vloc = vloc + 30
            FilePut(5, "                    ", vloc)
            FilePut(5, euser, vloc)
            vloc = vloc + 20
            FilePut(5, "                    ", vloc)
            FilePut(5, epass, vloc)
            vloc = vloc + 20
            FilePut(5, emanager, vloc)
            ' The hire date is written only when adding; editing leaves the bytes at offset 75
            ' untouched.
            vloc = vloc + 5
            FilePut(5, hiredate, vloc)
        End If
        clear_fields()
        ' Both lists are rebuilt from the file, as on load, so ListBox1 again matches the slots,
        ' including a new one.
        empfname = "          "
        temp = 0
        vloc = 10
        FileGet(5, numusers, vloc)
        l_e_name.Items.Clear()
        ListBox1.Items.Clear()
        While temp <> numusers
            vloc = (temp * 110) + 20
            temp = temp + 1
            FileGet(5, empfname, vloc)
            ListBox1.Items.Add(empfname)
            If empfname.Trim <> "" Then
                l_e_name.Items.Add(empfname)
            End If
        End While
        ' The save button stays hidden until add or edit is pressed again.
        l_add_edit_user.Text = ""
        b_save.Visible = False

    End Sub

    Private Sub b_save_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_save.MouseMove
        Info.Text = "Click to save current process."
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub b_exit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_exit.MouseMove
        Info.Text = "Click to cancel any unsaved changes and exit."
    End Sub

    Private Sub l_e_name_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles l_e_name.MouseMove
        Info.Text = "While typing in the above box, that list will automatically update, searching for record. Click one to see that users data."
    End Sub


    Private Sub l_e_name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_e_name.SelectedIndexChanged
        b_save.Visible = False
        ' A cleared selection means no existing user matches the search, so add is offered.
        If l_e_name.SelectedIndex = -1 Then
            Me.b_add_user.Visible = True
            Exit Sub
        End If
        clear_fields()

        ' Steps ListBox1 to the first entry with the same untrimmed text, so
        ' ListBox1.SelectedIndex becomes the slot number that edit, remove and save use; with
        ' duplicate names the first slot wins.
        ListBox1.SelectedIndex = 0
        Dim emanager As Boolean
        While ListBox1.Text <> l_e_name.Text
            ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            If ListBox1.SelectedIndex > numusers Then
                MsgBox("Error users-l_e_name1. Please contact tech support.")
                Exit Sub
            End If
        End While
        b_edit_user.Visible = True
        b_remove_user.Visible = True
        'Fill in info on screen
        temp = 0
        ' The starting value trims to empty, and l_e_name never holds blank names, so the loop
        ' always runs at least once.
        empfname = "          "
        While l_e_name.Text.Trim <> empfname.Trim
            empfname = "          "
            vloc = (temp * 110) + 20
            temp = temp + 1
            ' A read past the end of the file throws; this is reported and the load stops.
            Try
                FileGet(5, empfname, vloc)
            Catch ex As Exception
                MsgBox("Error users-l_e_name2 (" & l_e_name.Text.Trim & ") Please contact tech support.")
                Exit Sub
            End Try
        End While
        ' Each variable is reset to its field width (10, 20, 20) before reading, matching the
        ' record layout.
        empfname = "          "
        euser = "                    "
        epass = "                    "
        vloc = ((temp - 1) * 110) + 20
        FileGet(5, empfname, vloc)
        vloc = vloc + 30
        FileGet(5, euser, vloc)
        vloc = vloc + 20
        FileGet(5, epass, vloc)
        vloc = vloc + 20
        FileGet(5, emanager, vloc)
        vloc = vloc + 5
        FileGet(5, hiredate, vloc)
        l_full_name.Text = "display name: " & (empfname.Trim)
        t_e_full_name.Text = empfname.Trim
        l_username.Text = "username: " & euser.Trim
        t_e_username.Text = euser.Trim
        l_password.Text = "password: " & epass.Trim
        t_e_password.Text = epass.Trim
        l_with_company_since.Text = "with company since: " & CStr(hiredate)
        ' Both radio buttons are set explicitly so the shown level matches the stored flag.
        If emanager = True Then
            l_access_level.Text = "access level: Administator"
            o_employee.Checked = False
            o_manager.Checked = True

        End If
        If emanager = False Then
            l_access_level.Text = "access level: Employee"
            o_employee.Checked = True
            o_manager.Checked = False
        End If

    End Sub


    Private Sub t_e_name_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_e_name.Click
        ' Clicking the search box resets the whole form to its empty state.
        t_e_name.Text = ""
        l_e_name.SelectedIndex = -1
        b_add_user.Visible = False
        b_edit_user.Visible = False
        b_remove_user.Visible = False
        clear_fields()
        b_save.Visible = False
    End Sub

    Private Sub t_e_name_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles t_e_name.MouseMove
        Info.Text = "Begin there by typing a name. If the name does not exist, you can add it."
    End Sub

    Private Sub t_e_name_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_e_name.TextChanged
        Dim FoundAtRow As Integer
        ' An emptied search clears the selection and fields and hides add and save.
        If t_e_name.Text = "" Then
            l_e_name.SelectedIndex = -1
            b_add_user.Visible = False
            clear_fields()
            b_save.Visible = False
            Exit Sub
        End If
        b_add_user.Visible = True
        temp2 = t_e_name.Text
        If temp2 <> String.Empty Then
            ' FindString finds the first item that starts with the typed text, ignoring case;
            ' selecting it raises SelectedIndexChanged, which loads that record.
            FoundAtRow = l_e_name.FindString(temp2)
            If FoundAtRow <> -1 Then
                l_e_name.SetSelected(FoundAtRow, True)
            Else
                l_e_name.SelectedIndex = -1
                clear_fields()
            End If
        End If
        ' Add stays offered unless the selected name, trimmed, equals the typed text exactly, so a
        ' prefix match such as "Sam" selecting "Samantha" still allows adding "Sam".
        If l_e_name.Text.Trim <> t_e_name.Text Then
            b_add_user.Visible = True
        Else
            b_add_user.Visible = False
        End If
        ' Edit and remove need a selected user, since they work on ListBox1's index.
        If l_e_name.SelectedIndex = -1 Then
            b_edit_user.Visible = False
            b_remove_user.Visible = False
        End If

    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        ' Opens the help page in the default browser by starting its address as a process.
        Process.Start("http://www.vendor.example/AIA%20Pages/AA_Users.aspx")
    End Sub

    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove
        Info.Text = "Click the [?] question mark to go to the quick tutorial for managing users (employees)."
    End Sub

    ''' <summary>
    ''' Empty handler; typing the display name has no side effect.
    ''' </summary>
    Private Sub t_e_full_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_e_full_name.TextChanged

    End Sub
End Class
