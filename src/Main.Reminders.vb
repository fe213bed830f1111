' Runs the main menu screen. Hover handlers put a hint for each control into the status strip, and
' click handlers open other forms, either as modal dialogs or by hiding this form and showing
' another. Registration state comes from the shared flags isreg1 and isreg2, login state from the
' user labels, and admin rights from the shared admin flag. Timer1_Tick loads ten reminder slots
' from the file open as number 1 into the shared sc fields. It then shows ScheduleNotice for the
' first slot that is due and records that slot's number in stemp1.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every mouse move over the form itself, so the title bar and status strip are
    ''' rewritten constantly. The two tests are complements: both flags True gives the registered
    ''' text and any False gives the unregistered text, so exactly one branch runs each time.
    ''' </summary>
    Private Sub Main_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isreg1 = True And isreg2 = True Then
            Me.Text = "AutoInvoice Accountant 2008 version 3 - Registered"
            Me.ToolStripStatusLabel1.Text = "AutoInvoice Accountant 2008 version 3 - Registered"
        End If
        If isreg1 = False Or isreg2 = False Then
            Me.Text = "AutoInvoice Accountant 2008 version 3 - Unregistered"
            Me.ToolStripStatusLabel1.Text = "AutoInvoice Accountant 2008 version 3 - Unregistered"
        End If
    End Sub

    Private Sub b_users_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_users.Click
        ' users opens modally, so this form waits until it closes; no login or admin check is made
        ' before it opens.
        users.ShowDialog()
    End Sub

    Private Sub b_users_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_users.MouseMove
        ToolStripStatusLabel1.Text = "Add, edit, or remove users."
    End Sub

    Private Sub b_inventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_inventory.Click
        ' A blank current-user label counts as not logged in: the message is shown and the
        ' inventory screen is not opened.
        If l_cuser.Text = "" Then
            MsgBox("You must login!")
            Exit Sub
        End If
        ' inventory opens modelessly and this form is hidden, not closed, so it stays loaded for a
        ' later Show.
        inventory.Show()
        Me.Hide()
    End Sub

    Private Sub b_inventory_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_inventory.MouseMove
        ToolStripStatusLabel1.Text = "Click to manage your inventory."
    End Sub

    Private Sub b_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_about.Click
        about.ShowDialog()
    End Sub

    Private Sub b_about_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_about.MouseMove
        ' The hint advertises registration unless both flags are True, which matches the rule
        ' Main_MouseMove uses for the title text.
        If isreg1 = True And isreg2 = True Then
            ToolStripStatusLabel1.Text = "Click about to learn about AutoInvoice Accountant or to visit the designer's website."
        Else
            ToolStripStatusLabel1.Text = "Click to register this product for full use and technical support."
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' Only users with the shared admin flag set reach the profile dialog; anyone else gets no
        ' message at all.
        If admin = False Then
            Exit Sub
        End If
        profile.ShowDialog()
    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        ToolStripStatusLabel1.Text = "Click there to change your company name  (Admin only)."
    End Sub

    Private Sub DateTimePicker1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DateTimePicker1.MouseMove
        ToolStripStatusLabel1.Text = "Click the down arrow to the right to see this month's calendar"
    End Sub

    Private Sub b_login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_login.Click
        ' On No the current user stays logged in and nothing is cleared.
        temp = MsgBox("Are you sure you want to logout? Click yes to proceed.", vbQuestion + vbYesNo, "Logout")
        If temp = vbNo Then Exit Sub
        ' After Yes, the user-name label is cleared before loginall opens modally, so this handler
        ' resumes only after that dialog closes.
        l_cusername.Text = ""
        loginall.ShowDialog()
    End Sub

    Private Sub b_login_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_login.MouseMove
        ToolStripStatusLabel1.Text = "Click there to logout."
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Only both flags False blocks the schedules screen. For example, isreg1 True with isreg2
        ' False passes and opens it, whereas the title and About hint need both True. Here about
        ' opens modelessly, unlike the modal about dialog opened from b_about.
        If isreg1 = False And isreg2 = False Then
            MsgBox("Please register to use this system.")
            about.Show()
            Exit Sub
        End If
        Me.Hide()
        schedules.Show()
    End Sub

    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        ' Process.Start with a web address hands it to the system's default handler, normally the
        ' web browser.
        Process.Start("http://www.softwarevendor.example/AIA%20Pages/AA_Main.aspx")
    End Sub

    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove
        status.Text = "Click the [?] question mark to go to the quick tutorial for the main screen."
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer keeps firing while a modal dialog is open, because ShowDialog runs its own
        ' message loop. Skipping the tick while ScheduleNotice or any other listed form exists
        ' stops a second notice from stacking up. It also keeps the shared sc fields from being
        ' reloaded while one of these forms is open.
        If ScheduleNotice.Created = True Or loginall.Created = True Or Disclaimer.Created = True Or DeleteSchedule.Created = True Or schedules.Created = True Then Exit Sub
        ' Each text buffer is refilled with spaces before every read, so every tick starts from a
        ' buffer of the same length rather than from whatever the last read left.
        sc1Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc2Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc3Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc4Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc5Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc6Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc7Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc8Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc9Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        sc10Text = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        ' Slots sit at fixed positions 520 apart: slot n has its date at 1000 + 520 × (n − 1), its
        ' time 10 later and its text 20 later. For slot 10 that gives 1000 + 520 × 9 = 5680, 5690
        ' and 5700, leaving 500 positions for each text before the next slot's date.
        FileGet(1, sc1Date, 1000)
        FileGet(1, sc1Time, 1010)
        FileGet(1, sc1Text, 1020)
        FileGet(1, sc2Date, 1520)
        FileGet(1, sc2Time, 1530)
        FileGet(1, sc2Text, 1540)
        FileGet(1, sc3Date, 2040)
        FileGet(1, sc3Time, 2050)
        FileGet(1, sc3Text, 2060)
        FileGet(1, sc4Date, 2560)
        FileGet(1, sc4Time, 2570)
        FileGet(1, sc4Text, 2580)
        FileGet(1, sc5Date, 3080)
        FileGet(1, sc5Time, 3090)
        FileGet(1, sc5Text, 3100)
        FileGet(1, sc6Date, 3600)
        FileGet(1, sc6Time, 3610)
        FileGet(1, sc6Text, 3620)
        FileGet(1, sc7Date, 4120)
        FileGet(1, sc7Time, 4130)
        FileGet(1, sc7Text, 4140)
        FileGet(1, sc8Date, 4640)
        FileGet(1, sc8Time, 4650)
        FileGet(1, sc8Text, 4660)
        FileGet(1, sc9Date, 5160)
        FileGet(1, sc9Time, 5170)
        FileGet(1, sc9Text, 5180)
        FileGet(1, sc10Date, 5680)
        FileGet(1, sc10Time, 5690)
        FileGet(1, sc10Text, 5700)
        Try
            ' vloc keeps the value 6200 after this tick. If reading ds there throws, the exception
            ' is swallowed, True is written at position 6100, and the reminder checks below still
            ' run.
            vloc = 6200
            FileGet(1, ds, vloc)
        Catch ex As Exception
            FilePut(1, True, 6100)
        End Try
        ' A slot is checked only if its date differs from the compared value and has been reached.
        ' Slots are tested in order 1 to 10, and the first one that is due wins.
        If sc1Date <> "#12/30/1899#" And sc1Date <= Date.Today Then
            ' The time is stored as seconds since midnight. For example, 14:30 is stored as 52200
            ' and is due once the date plus 52200 seconds has passed, on that day or any later one.
            If sc1Date.AddSeconds(sc1Time) <= Date.Now Then
                ' stemp1 keeps the number of the slot being shown, from 1 to 10, and the notice
                ' shows that slot's date and text.
                stemp1 = 1
                ' Only the date and text go to the notice; the time is used just for the due test.
                ' ShowDialog blocks this handler until the notice closes, and Exit Sub then ends
                ' the tick, so at most one notice appears per tick and later due slots wait for a
                ' later tick.
                ScheduleNotice.l_date.Text = sc1Date
                ScheduleNotice.l_text.Text = sc1Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        ' Slots 2 to 10 repeat the slot 1 test with only the slot number and fields changed, but
        ' they compare the date with Date.Now rather than Date.Today.
        If sc2Date <> "#12/30/1899#" And sc2Date <= Date.Now Then
            If sc2Date.AddSeconds(sc2Time) <= Date.Now Then
                stemp1 = 2
                ScheduleNotice.l_date.Text = sc2Date
                ScheduleNotice.l_text.Text = sc2Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc3Date <> "#12/30/1899#" And sc3Date <= Date.Now Then
            If sc3Date.AddSeconds(sc3Time) <= Date.Now Then
                stemp1 = 3
                ScheduleNotice.l_date.Text = sc3Date
                ScheduleNotice.l_text.Text = sc3Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc4Date <> "#12/30/1899#" And sc4Date <= Date.Now Then
            If sc4Date.AddSeconds(sc4Time) <= Date.Now Then
                stemp1 = 4
                ScheduleNotice.l_date.Text = sc4Date
                ScheduleNotice.l_text.Text = sc4Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc5Date <> "#12/30/1899#" And sc5Date <= Date.Now Then
            If sc5Date.AddSeconds(sc5Time) <= Date.Now Then
                stemp1 = 5
                ScheduleNotice.l_date.Text = sc5Date
                ScheduleNotice.l_text.Text = sc5Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc6Date <> "#12/30/1899#" And sc6Date <= Date.Now Then
            If sc6Date.AddSeconds(sc6Time) <= Date.Now Then
                stemp1 = 6
                ScheduleNotice.l_date.Text = sc6Date
                ScheduleNotice.l_text.Text = sc6Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc7Date <> "#12/30/1899#" And sc7Date <= Date.Now Then
            If sc7Date.AddSeconds(sc7Time) <= Date.Now Then
                stemp1 = 7
                ScheduleNotice.l_date.Text = sc7Date
                ScheduleNotice.l_text.Text = sc7Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc8Date <> "#12/30/1899#" And sc8Date <= Date.Now Then
            If sc8Date.AddSeconds(sc8Time) <= Date.Now Then
                stemp1 = 8
                ScheduleNotice.l_date.Text = sc8Date
                ScheduleNotice.l_text.Text = sc8Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc9Date <> "#12/30/1899#" And sc9Date <= Date.Now Then
            If sc9Date.AddSeconds(sc9Time) <= Date.Now Then
                stemp1 = 9
                ScheduleNotice.l_date.Text = sc9Date
                ScheduleNotice.l_text.Text = sc9Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        If sc10Date <> "#12/30/1899#" And sc10Date <= Date.Now Then
            If sc10Date.AddSeconds(sc10Time) <= Date.Now Then
                ' For example, if slot 10's date is today and its time is 32400 (9 hours), the
                ' notice shows at 9:00 or later with stemp1 = 10, unless an earlier slot is also
                ' due.
                stemp1 = 10
                ScheduleNotice.l_date.Text = sc10Date
                ScheduleNotice.l_text.Text = sc10Text
                ScheduleNotice.ShowDialog()
                Exit Sub
            End If
        End If
        ' Reached only when no slot is due, so the picker is reset to today on every quiet tick.
        ' This carries it across midnight and overwrites any date the user picked.
        DateTimePicker1.Value = Date.Today
    End Sub

    Private Sub LinkLabel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel1.MouseMove
        ToolStripStatusLabel1.Text = "Click there to manage your schedules."
    End Sub

    Private Sub b_view_company_revenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_view_company_revenue.Click
        ' No login check is made before the revenue screen opens; this form is hidden, so it stays
        ' loaded for a later Show.
        Me.Hide()
        BusinessRevenue.Show()
    End Sub

    Private Sub b_view_company_revenue_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_view_company_revenue.MouseMove
        ToolStripStatusLabel1.Text = "View your company's revenue for quarterly reporting."
    End Sub
End Class
