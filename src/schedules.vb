''' <summary>
''' Shows ten fixed schedule slots, each with a date, a time offset and a text, read from file
''' number 1 at fixed positions when the form loads. A slot whose text is blank after trimming shows
''' "nothing set", and its button is labelled "Set". A slot whose date falls on today has its text
''' shown in red. Each of the buttons v1 to v10 stores a zero-based slot index in temp1 before
''' showing EditSchedule, so the index is in place when that form opens. The exit button brings Main
''' back before this form closes.
''' </summary>
Public Class schedules
    ''' <summary>
    ''' Returns to Main. Main is shown first, so another form is already visible when this one
    ''' closes.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Main.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' File number 1 must already be open when this form loads, because this sub neither opens nor
    ''' closes it. The sc* variables are not declared in this class, so the values read and changed
    ''' here stay in place after the form closes.
    ''' </summary>
    Private Sub schedules_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' this sub loads the ten possible schedules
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


        ' Each slot takes 520 positions: the date at the base, the time at base+10 and the text at
        ' base+20. The next slot's base is 520 further on, so slot 1 uses 1000/1010/1020.
        FileGet(1, sc1Date, 1000)
        FileGet(1, sc1Time, 1010)
        FileGet(1, sc1Text, 1020)
        ' Slot 2's base is 1000 + 520 = 1520. In general, slot n starts at 1000 + (n-1)*520.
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
        ' Slot 10 checks the formula: 1000 + 9*520 = 5680, with its time at 5690 and its text at
        ' 5700.
        FileGet(1, sc10Date, 5680)
        FileGet(1, sc10Time, 5690)
        FileGet(1, sc10Text, 5700)

        ' A slot counts as set only if its text has a character other than a space after trimming.
        ' The padding spaces count as empty, so an unwritten or cleared slot falls to the Else
        ' branch.
        If (sc1Text.Trim <> "") Then
            ' The trimmed text is shown, so the padding needed for the fixed-length read never
            ' reaches the text box.
            TextBox1.Text = sc1Text.Trim
            ' The label shows the stored date, then the time worked out by adding sc1Time as
            ' seconds to that date. For example, a date at midnight with sc1Time = 5400 shows the
            ' short form of half past one in the morning.
            date1.Text = sc1Date & " " & sc1Date.AddSeconds(sc1Time).ToShortTimeString
            ' The date goes to a short-date string and back into sc1Date, which drops any time of
            ' day. The following comparison with Date.Today then matches on the calendar day
            ' alone. The changed value also stays in sc1Date.
            sc1Date = FormatDateTime(sc1Date, DateFormat.ShortDate)
            ' Only a slot dated today is marked in red. Past and future dates keep the text box's
            ' existing colour.
            If (sc1Date = Date.Today) Then
                TextBox1.ForeColor = Color.Red
            End If
        Else
            ' An empty slot gets a placeholder, and its button is relabelled "Set". Its date label
            ' is left unchanged.
            TextBox1.Text = "nothing set"
            v1.Text = "Set"
        End If

        ' Slots 2 to 10 repeat slot 1's steps with their own variables and controls. A change to
        ' how one slot is shown must be copied to all ten blocks.
        If (sc2Text.Trim <> "") Then
            TextBox2.Text = sc2Text.Trim
            date2.Text = sc2Date & " " & sc2Date.AddSeconds(sc2Time).ToShortTimeString
            sc2Date = FormatDateTime(sc2Date, DateFormat.ShortDate)
            If (sc2Date = Date.Today) Then
                TextBox2.ForeColor = Color.Red
            End If
        Else
            TextBox2.Text = "nothing set"
            v2.Text = "Set"
        End If

        If (sc3Text.Trim <> "") Then
            TextBox3.Text = sc3Text.Trim
            date3.Text = sc3Date & " " & sc3Date.AddSeconds(sc3Time).ToShortTimeString
            sc3Date = FormatDateTime(sc3Date, DateFormat.ShortDate)
            If (sc3Date = Date.Today) Then
                TextBox3.ForeColor = Color.Red
            End If
        Else
            TextBox3.Text = "nothing set"
            v3.Text = "Set"
        End If

        If (sc4Text.Trim <> "") Then
            TextBox4.Text = sc4Text.Trim
            date4.Text = sc4Date & " " & sc4Date.AddSeconds(sc4Time).ToShortTimeString
            sc4Date = FormatDateTime(sc4Date, DateFormat.ShortDate)
            If (sc4Date = Date.Today) Then
                TextBox4.ForeColor = Color.Red
            End If
        Else
            TextBox4.Text = "nothing set"
            v4.Text = "Set"
        End If

        If (sc5Text.Trim <> "") Then
            TextBox5.Text = sc5Text.Trim
            date5.Text = sc5Date & " " & sc5Date.AddSeconds(sc5Time).ToShortTimeString
            sc5Date = FormatDateTime(sc5Date, DateFormat.ShortDate)
            If (sc5Date = Date.Today) Then
                TextBox5.ForeColor = Color.Red
            End If
        Else
            TextBox5.Text = "nothing set"
            v5.Text = "Set"
        End If

        If (sc6Text.Trim <> "") Then
            TextBox6.Text = sc6Text.Trim
            date6.Text = sc6Date & " " & sc6Date.AddSeconds(sc6Time).ToShortTimeString
            sc6Date = FormatDateTime(sc6Date, DateFormat.ShortDate)
            If (sc6Date = Date.Today) Then
                TextBox6.ForeColor = Color.Red
            End If
        Else
            TextBox6.Text = "nothing set"
            v6.Text = "Set"
        End If

        If (sc7Text.Trim <> "") Then
            TextBox7.Text = sc7Text.Trim
            date7.Text = sc7Date & " " & sc7Date.AddSeconds(sc7Time).ToShortTimeString
            sc7Date = FormatDateTime(sc7Date, DateFormat.ShortDate)
            If (sc7Date = Date.Today) Then
                TextBox7.ForeColor = Color.Red
            End If
        Else
            TextBox7.Text = "nothing set"
            v7.Text = "Set"
        End If

        If (sc8Text.Trim <> "") Then
            TextBox8.Text = sc8Text.Trim
            date8.Text = sc8Date & " " & sc8Date.AddSeconds(sc8Time).ToShortTimeString
            sc8Date = FormatDateTime(sc8Date, DateFormat.ShortDate)
            If (sc8Date = Date.Today) Then
                TextBox8.ForeColor = Color.Red
            End If
        Else
            TextBox8.Text = "nothing set"
            v8.Text = "Set"
        End If

        If (sc9Text.Trim <> "") Then
            TextBox9.Text = sc9Text.Trim
            date9.Text = sc9Date & " " & sc9Date.AddSeconds(sc9Time).ToShortTimeString
            sc9Date = FormatDateTime(sc9Date, DateFormat.ShortDate)
            If (sc9Date = Date.Today) Then
                TextBox9.ForeColor = Color.Red
            End If
        Else
            TextBox9.Text = "nothing set"
            v9.Text = "Set"
        End If


        ' Slot 10 is the last block. Its button v10 passes index 9 to the editor.
        If (sc10Text.Trim <> "") Then
            TextBox10.Text = sc10Text.Trim
            date10.Text = sc10Date & " " & sc10Date.AddSeconds(sc10Time).ToShortTimeString
            sc10Date = FormatDateTime(sc10Date, DateFormat.ShortDate)
            If (sc10Date = Date.Today) Then
                TextBox10.ForeColor = Color.Red
            End If
        Else
            TextBox10.Text = "nothing set"
            v10.Text = "Set"
        End If
        ' Focus goes to the first slot's button once all ten slots are filled in.
        v1.Focus()

    End Sub

    ''' <summary>
    ''' Button v1 stands for slot 1 and passes index 0 through temp1. Every button stores its index
    ''' before EditSchedule.Show, so the editor form opens with the value already set.
    ''' </summary>
    Private Sub v1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v1.Click
        temp1 = 0
        EditSchedule.Show()
    End Sub

    Private Sub v2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v2.Click
        ' The index is always one less than the slot number. Here v2 and slot 2 give 1.
        temp1 = 1
        EditSchedule.Show()
    End Sub

    Private Sub v3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v3.Click
        temp1 = 2
        EditSchedule.Show()
    End Sub

    Private Sub v4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v4.Click
        temp1 = 3
        EditSchedule.Show()
    End Sub

    Private Sub v5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v5.Click
        ' Button v5 gives index 4, which matches the slot whose data starts at position 1000 +
        ' 4*520 = 3080.
        temp1 = 4
        EditSchedule.Show()
    End Sub

    Private Sub v6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v6.Click
        temp1 = 5
        EditSchedule.Show()
    End Sub

    Private Sub v7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v7.Click
        temp1 = 6
        EditSchedule.Show()
    End Sub

    Private Sub v8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v8.Click
        temp1 = 7
        EditSchedule.Show()
    End Sub

    Private Sub v9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v9.Click
        temp1 = 8
        EditSchedule.Show()
    End Sub

    ''' <summary>
    ''' Button v10 gives the highest index, 9. The ten handlers cover the values 0 through 9 with no
    ''' gaps.
    ''' </summary>
    Private Sub v10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v10.Click
        temp1 = 9
        EditSchedule.Show()
    End Sub

    ''' <summary>
    ''' Opens the help page for this screen in the system's default handler for web addresses. The
    ''' call returns at once and does not wait for that program.
    ''' </summary>
    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click

        Process.Start("http://www.vendor-help.example/AIA%20Pages/AA_Schedule.aspx")

    End Sub

End Class 'schedules
