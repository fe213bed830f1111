' Stores the business profile, print and email options and ten date/time/text entries at fixed
' positions in file number 1, and reads part of them back. It also handles the main menu buttons,
' which open other forms. save_basic_data and get_basic_data do not open or close the file, so
' number 1 must already be open before either is called. The menu buttons check two things before
' opening a form: whether l_cuser shows a logged-in user, and whether the needed data files exist
' under the local application data folder. Moving the mouse over a button puts a hint in the
' status bar.
Option Explicit On
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value goes to its own fixed position, and the gap to the next position is the room that
    ''' field has. For example, cname starts at 10 and caddr1 at 40, which leaves 30 for the name. A
    ''' value longer than its gap would run into the next field, so any change to a position must
    ''' keep the same offsets in get_basic_data.
    ''' </summary>
    Public Sub save_basic_data() 'save data
        FilePut(1, cname, 10)
        FilePut(1, caddr1, 40)
        FilePut(1, caddr2, 70)
        FilePut(1, cphone, 100)
        FilePut(1, cfax, 120)

        FilePut(1, isreg1, 140)
        FilePut(1, printlogo, 145)
        FilePut(1, mess1, 150)
        FilePut(1, mess2, 450)
        FilePut(1, taxes, 750)
        FilePut(1, invprints, 760)
        FilePut(1, einvprints, 765)
        FilePut(1, erprints, 770)
        FilePut(1, isreg2, 775)
        FilePut(1, SaveInvExp, 780)
        FilePut(1, iren2, 785)
        FilePut(1, iren3, 795)
        FilePut(1, iren4, 805)
        FilePut(1, cemail, 815)
        FilePut(1, sendlogo, 865)
        FilePut(1, EMLsmtp, 870)
        FilePut(1, EMLport, 900)
        FilePut(1, EMLusername, 910)
        FilePut(1, EMLpassword, 940)

        ' temp2, the ten sc entries and ds are written here, but get_basic_data does not read them
        ' back.
        FilePut(1, temp2, 970)

        ' Each sc entry takes a block of 520 starting at 1000: the date at +0, the time at +10 and
        ' the text at +20, with 500 left for the text. So sc2 starts at 1520 and sc10 at 5680, and
        ' its text at 5700 ends where ds begins at 6200.
        FilePut(1, sc1Date, 1000)
        FilePut(1, sc1Time, 1010)
        FilePut(1, sc1Text, 1020)

        FilePut(1, sc2Date, 1520)
        FilePut(1, sc2Time, 1530)
        FilePut(1, sc2Text, 1540)

        FilePut(1, sc3Date, 2040)
        FilePut(1, sc3Time, 2050)
        FilePut(1, sc3Text, 2060)

        FilePut(1, sc4Date, 2560)
        FilePut(1, sc4Time, 2570)
        FilePut(1, sc4Text, 2580)

        FilePut(1, sc5Date, 3080)
        FilePut(1, sc5Time, 3090)
        FilePut(1, sc5Text, 3100)

        FilePut(1, sc6Date, 3600)
        FilePut(1, sc6Time, 3610)
        FilePut(1, sc6Text, 3620)

        FilePut(1, sc7Date, 4120)
        FilePut(1, sc7Time, 4130)
        FilePut(1, sc7Text, 4140)

        FilePut(1, sc8Date, 4640)
        FilePut(1, sc8Time, 4650)
        FilePut(1, sc8Text, 4660)

        FilePut(1, sc9Date, 5160)
        FilePut(1, sc9Time, 5170)
        FilePut(1, sc9Text, 5180)

        FilePut(1, sc10Date, 5680)
        FilePut(1, sc10Time, 5690)
        FilePut(1, sc10Text, 5700)

        FilePut(1, ds, 6200)
    End Sub

    ''' <summary>
    ''' Reads back the fields from position 10 up to EMLpassword at 940, at the same positions that
    ''' save_basic_data uses.
    ''' </summary>
    Public Sub get_basic_data() 'get data
        ' FileGet reads as many characters into a string as the string already holds. These blank
        ' assignments therefore set how much is read. They are sized to the slots in
        ' save_basic_data: 30 wide for cname, EMLsmtp, EMLusername and EMLpassword, and 50 for
        ' cemail (815 to 865). Fields without a preset here read as many characters as their
        ' current value holds.
        cname = "                              "
        cemail = "                                                  "
        EMLsmtp = "                              "
        EMLusername = "                              "
        EMLpassword = "                              "

        FileGet(1, cname, 10)
        FileGet(1, caddr1, 40)
        FileGet(1, caddr2, 70)
        FileGet(1, cphone, 100)
        FileGet(1, cfax, 120)

        FileGet(1, isreg1, 140)
        FileGet(1, printlogo, 145)
        FileGet(1, mess1, 150)
        FileGet(1, mess2, 450)
        FileGet(1, taxes, 750)
        FileGet(1, invprints, 760)
        FileGet(1, einvprints, 765)
        FileGet(1, erprints, 770)
        FileGet(1, isreg2, 775)
        FileGet(1, SaveInvExp, 780)
        FileGet(1, iren2, 785)
        FileGet(1, iren3, 795)
        FileGet(1, iren4, 805)
        FileGet(1, cemail, 815)
        FileGet(1, sendlogo, 865)
        FileGet(1, EMLsmtp, 870)
        FileGet(1, EMLport, 900)
        FileGet(1, EMLusername, 910)
        FileGet(1, EMLpassword, 940)
    End Sub

    ''' <summary>
    ''' An empty l_cuser label is taken to mean no one is logged in. The button is refused until
    ''' someone logs in.
    ''' </summary>
    Private Sub b_settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_settings.Click
        If l_cuser.Text = "" Then
            MsgBox("You must login!"): Exit Sub
        End If
        settings.ShowDialog()
    End Sub

    Private Sub b_settings_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_settings.MouseMove
        ToolStripStatusLabel1.Text = "Click settings to change some of the functionality and visuals of this program."
    End Sub

    Private Sub b_business_profile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_business_profile.Click
        If l_cuser.Text = "" Then
            MsgBox("You must login!"): Exit Sub
        End If
        profile.ShowDialog()
    End Sub

    Private Sub b_business_profile_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_business_profile.MouseMove
        ToolStripStatusLabel1.Text = "Change your business name, phone number, address, & etc."
    End Sub

    Private Sub b_client_profile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_client_profile.Click
        If l_cuser.Text = "" Then
            MsgBox("You must login!"): Exit Sub
        End If
        ' The main form is hidden before the clients dialog opens, so it stays hidden after that
        ' dialog closes.
        Hide()
        clients.ShowDialog()
    End Sub

    Private Sub b_client_profile_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_client_profile.MouseMove
        ToolStripStatusLabel1.Text = "Change contact information of your clients."
    End Sub

    ''' <summary>
    ''' Both cdat.ccc and inventory.ccc must exist before an invoice can be started, and they are
    ''' checked in that order. If either is missing, an admin is taken to the matching editor and
    ''' everyone else gets a message.
    ''' </summary>
    Private Sub b_create_invoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_create_invoice.Click
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\cdat.ccc") = False Then
            If admin = True Then
                MsgBox("You must have at least 1 client before you can create an invoice. The next screen will allow you to add, edit, and remove clients.", MsgBoxStyle.Information, "Please add clients")
                clients.ShowDialog()
            Else
                MsgBox("You must have at least 1 client before you can create an invoice. A manager must login and add at least 1 client.", MsgBoxStyle.Information, "No clients")
            End If
            ' The method returns even after the admin editor closes. The user has to click again
            ' to start the invoice once a client has been added.
            Exit Sub
        End If

        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\inventory.ccc") = False Then
            If admin = True Then
                MsgBox("You must have at least 1 item in inventory before you can create an invoice. The next screen will allow you to add, edit, and remove inventory items.", MsgBoxStyle.Information, "Please add inventory items")
                inventory.ShowDialog()
            Else
                MsgBox("You must have at least 1 item in inventory before you can create an invoice. A manager must login and add at least 1 inventory item.", MsgBoxStyle.Information, "No inventory items")
            End If
            Exit Sub
        End If
        ' Show rather than ShowDialog opens the invoice form without blocking, so the main form
        ' stays usable.
        newinvoice.Show()
    End Sub

    Private Sub b_create_invoice_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_create_invoice.MouseMove
        ToolStripStatusLabel1.Text = "Begin creating an invoice for a client(s)"
    End Sub

    Private Sub b_view_existing_invoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_view_existing_invoice.Click
        ' Whether any saved invoices exist is judged only by whether invoice.ccc exists.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\invoice.ccc") = False Then
            MsgBox("There are no invoices saved for review or re-print.", MsgBoxStyle.Information, "No saved invoices yet.")
            Exit Sub
        End If
        existinginvoice.ShowDialog()
    End Sub

    Private Sub b_view_existing_invoice_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_view_existing_invoice.MouseMove
        ToolStripStatusLabel1.Text = "View a past completed invoice."
    End Sub

    Private Sub b_accounts_payable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_accounts_payable.Click
        ' Accounts payable needs the same client file, cdat.ccc, as invoicing, but this button
        ' does not check for a logged-in user or for admin rights.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\cdat.ccc") = False Then
            MsgBox("You don't have any clients yet. Please add at least one client before using this function.")
            Exit Sub
        End If
        accounts_payable.ShowDialog()
    End Sub

    Private Sub b_accounts_payable_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_accounts_payable.MouseMove
        ToolStripStatusLabel1.Text = "Accept payments, issue payment/refund, view amount owed, etc."
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' Exiting is handled by endtheprogram rather than by closing this form directly.
        endtheprogram()
    End Sub

    Private Sub b_exit_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_exit.MouseMove
        ToolStripStatusLabel1.Text = "Click there to exit."
    End Sub

End Class
