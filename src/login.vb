Imports System.IO

Public Class login

    ''' <summary>
    ''' On every mouse move the title shows Registered only when both isreg1 and isreg2 are True.
    ''' The second test is the exact opposite of the first, so exactly one of the two texts is set.
    ''' </summary>
    Private Sub login_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isreg1 = True And isreg2 = True Then
            Info.Text = "AutoInvoice Accountant 2008 - Registered"
        End If

        If isreg1 = False Or isreg2 = False Then
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"
        End If
    End Sub

    ''' <summary>
    ''' The MouseMove handlers on the fields and the OK button give hover help by rewriting
    ''' Info.Text.
    ''' </summary>
    Private Sub t_full_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_full_name.MouseMove
        Info.Text = "Give your first name and last initial."
    End Sub

    Private Sub t_username_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_username.MouseMove
        Info.Text = "Create your username."
    End Sub

    Private Sub t_password_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_password.MouseMove
        Info.Text = "Set your password."
    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        ' Each field is trimmed before the empty test, so input made only of spaces is rejected.
        ' The first empty field gets focus and the handler returns before anything is written.
        If t_full_name.Text.Trim = "" Then
            MsgBox("You must enter your name.")
            t_full_name.Focus()
            Exit Sub
        End If

        If t_username.Text.Trim = "" Then
            MsgBox("You must enter your username.")
            t_username.Focus()
            Exit Sub
        End If

        If t_password.Text.Trim = "" Then
            MsgBox("You must enter your password.")
            t_password.Focus()
            Exit Sub
        End If

        ' FileOpen uses binary mode, so each FilePut below takes vloc as a byte position in
        ' users.ccc on file number 5.
        If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\users.ccc") Then

            FileOpen(5, Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\users.ccc", OpenMode.Binary)

        End If

        ' Spaces are written first at the name, username and password positions, so the start of
        ' each slot is blanked before the new value goes in.
        empfname = "          "
        euser = "                    "
        epass = "                    "

        vloc = 20
        FilePut(5, empfname, vloc)

        vloc = 50
        FilePut(5, euser, vloc)

        vloc = 70
        FilePut(5, epass, vloc)

        ' numusers is 1 and admin is True because this form sets up the first account. The record
        ' layout is: count at 10, name at 20, username at 50, password at 70, admin flag at 90,
        ' hire date at 95. For example, the username slot runs from byte 50 to byte 69 before the
        ' password begins.
        numusers = 1
        empfname = t_full_name.Text
        euser = t_username.Text
        epass = t_password.Text
        admin = True
        hiredate = Date.Today

        vloc = 10
        FilePut(5, numusers, vloc)

        vloc = 20
        FilePut(5, empfname, vloc)

        vloc = 50
        FilePut(5, euser, vloc)

        vloc = 70
        FilePut(5, epass, vloc)

        vloc = 90
        FilePut(5, admin, vloc)

        vloc = 95
        FilePut(5, hiredate, vloc)

        ' The main form shows the trimmed name and a one-time notice in dark red.
        Main.l_cusername.Text = empfname.Trim()
        Main.Label2.Text = "Thank you for trying our software. You will not see this message again so please read it. This version is a work in progress. There will be many upgrades over the next several years, so please check our website periodically for fixes and updates. If you find an error or problem, please let us know immediately via our website. Though we've tested this program for weeks, there could still be bugs or problems we have not found."
        Main.Label2.ForeColor = Color.DarkRed
        ' The first profile is not to be cancelled; profile_Load keeps Cancel off while this form is up.
        profile.b_cancel.Enabled = False
        ' ShowDialog blocks, so this form closes only after the profile dialog has been dismissed.
        profile.ShowDialog()
        Me.Close()
    End Sub

    Private Sub b_ok_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_ok.MouseMove
        Info.Text = "Setup your administrative account."
    End Sub
End Class
