''' <summary>
''' Edits one saved reminder slot, chosen by the shared index temp1, in the file open as channel 1.
''' Each slot starts at byte 1000 + temp1 * 520 and holds a date, a time of day in seconds at +10,
''' and a message at +20. Loading fills the form from that slot, or from the schedules form's
''' pickers when the slot is empty. Saving writes the pickers' date and time plus the text; deleting
''' blanks the slot. Both then copy the change into the matching schedules row for indices 0 to 9.
''' The shared vloc carries the file position between the reads or writes.
''' </summary>
Public Class EditSchedule
    Private Sub EditSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tempdate As Date
        Dim tempseconds As Double
        Dim tempmessage As String
        ' FileGet reads as many characters as the string variable already holds, so this run of
        ' spaces fixes how much of the message field is read.
        tempmessage = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        ' Slot base offset, e.g. temp1 = 3 gives 1000 + 1560 = 2560, so the seconds are at 2570
        ' and the message at 2580 after the two 10-byte steps below.
        vloc = 1000 + (temp1 * 520)
        FileGet(1, tempdate, vloc)
        vloc = vloc + 10
        FileGet(1, tempseconds, vloc)
        vloc = vloc + 10
        FileGet(1, tempmessage, vloc)
        ' A deleted or never-saved slot reads back as spaces only, so Trim leaves "" and the label
        ' falls back to the date and time currently set on the schedules pickers.
        If tempmessage.Trim = "" Then
            TextBox1.Text = "No Schedule saved."
            Label1.Text = schedules.DateTimePicker1.Value.ToShortDateString & " at " & schedules.DateTimePicker2.Value.ToShortTimeString
        Else
            TextBox1.Text = tempmessage.Trim
            ' The stored seconds are added to the stored date to rebuild the time, e.g. 34200
            ' seconds gives 9:30 AM; the date part is concatenated in its default string form.
            Label1.Text = tempdate & " at " & tempdate.AddSeconds(tempseconds).ToShortTimeString
        End If



    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        ' Selecting everything on click lets the user type over the old message in one step.
        TextBox1.SelectAll()
    End Sub

    Private Sub delete_sch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_sch.Click
        Dim tempmessage As String
        tempmessage = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        ' 1020 is the slot's message field (1000 + 20). The date and seconds before it are blanked
        ' too, so Timer1 no longer finds the slot due.
        vloc = 1020 + (temp1 * 520)
        FilePut(1, tempmessage, vloc)
        ' Space(20) starting at the slot base overwrites both the date field and the seconds field
        ' that sit in the 20 bytes before the message.
        FilePut(1, Space(20), vloc - 20)
        TextBox1.Text = "No Schedule saved."
        ' Only indices 0 to 9 have a row on the schedules form; any other temp1 blanks the file
        ' slot but changes no row.
        If temp1 = 0 Then
            schedules.TextBox1.Text = "nothing set"
            schedules.date1.Text = ""
            schedules.TextBox1.ForeColor = Color.Black
        End If
        If temp1 = 1 Then
            schedules.TextBox2.Text = "nothing set"
            schedules.date2.Text = ""
            schedules.TextBox2.ForeColor = Color.Black
        End If
        If temp1 = 2 Then
            schedules.TextBox3.Text = "nothing set"
            schedules.date3.Text = ""
            schedules.TextBox3.ForeColor = Color.Black
        End If
        If temp1 = 3 Then
            schedules.TextBox4.Text = "nothing set"
            schedules.date4.Text = ""
            schedules.TextBox4.ForeColor = Color.Black
        End If
        If temp1 = 4 Then
            schedules.TextBox5.Text = "nothing set"
            schedules.date5.Text = ""
            schedules.TextBox5.ForeColor = Color.Black
        End If
        If temp1 = 5 Then
            schedules.TextBox6.Text = "nothing set"
            schedules.date6.Text = ""
            schedules.TextBox6.ForeColor = Color.Black
        End If
        If temp1 = 6 Then
            schedules.TextBox7.Text = "nothing set"
            schedules.date7.Text = ""
            schedules.TextBox7.ForeColor = Color.Black
        End If
        If temp1 = 7 Then
            schedules.TextBox8.Text = "nothing set"
            schedules.date8.Text = ""
            schedules.TextBox8.ForeColor = Color.Black
        End If
        If temp1 = 8 Then
            schedules.TextBox9.Text = "nothing set"
            schedules.date9.Text = ""
            schedules.TextBox9.ForeColor = Color.Black
        End If
        If temp1 = 9 Then
            schedules.TextBox10.Text = "nothing set"
            schedules.date10.Text = ""
            schedules.TextBox10.ForeColor = Color.Black
        End If
        ' The date picker is reset to today whether the slot was deleted or the form was just
        ' closed.
        schedules.DateTimePicker1.Value = Date.Today
        Me.Close()
    End Sub

    Private Sub exit_sch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exit_sch.Click
        schedules.DateTimePicker1.Value = Date.Today
        Me.Close()
    End Sub

    Private Sub save_sch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_sch.Click
        Dim tempdate As Date
        Dim tempseconds As Double
        Dim tempmessage As String
        ' Converting through ToShortDateString drops the time part, so tempdate is midnight of the
        ' chosen day, and the equality test with Date.Today below can match.
        tempdate = schedules.DateTimePicker1.Value.ToShortDateString
        ' The time is stored apart from the date, as seconds since midnight, e.g. 14:15 becomes
        ' 51300.
        tempseconds = schedules.DateTimePicker2.Value.TimeOfDay.TotalSeconds
        vloc = 1000 + (temp1 * 520)
        FilePut(1, tempdate, vloc)
        vloc = vloc + 10
        FilePut(1, tempseconds, vloc)
        vloc = vloc + 10
        tempmessage = "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    "
        ' The message field is blanked before the new text is written at the same position, so a
        ' shorter message does not leave the tail of an older, longer one in the file.
        FilePut(1, tempmessage, vloc)
        tempmessage = TextBox1.Text
        ' The text is written at its own length. Text longer than the padded field would run into
        ' the next slot's bytes, since nothing here limits its length.
        FilePut(1, tempmessage, vloc)

        ' A reminder dated today is shown in red in its schedules row and any other date in black,
        ' matching the colouring that delete resets to black.
        If temp1 = 0 Then
            schedules.TextBox1.Text = TextBox1.Text
            schedules.date1.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox1.ForeColor = Color.Red
            Else
                schedules.TextBox1.ForeColor = Color.Black
            End If
        End If
        If temp1 = 1 Then
            schedules.TextBox2.Text = TextBox1.Text
            schedules.date2.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox2.ForeColor = Color.Red
            Else
                schedules.TextBox2.ForeColor = Color.Black
            End If
        End If
        If temp1 = 2 Then
            schedules.TextBox3.Text = TextBox1.Text
            schedules.date3.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox3.ForeColor = Color.Red
            Else
                schedules.TextBox3.ForeColor = Color.Black
            End If
        End If
        If temp1 = 3 Then
            schedules.TextBox4.Text = TextBox1.Text
            schedules.date4.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox4.ForeColor = Color.Red
            Else
                schedules.TextBox4.ForeColor = Color.Black
            End If
        End If
        If temp1 = 4 Then
            schedules.TextBox5.Text = TextBox1.Text
            schedules.date5.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox5.ForeColor = Color.Red
            Else
                schedules.TextBox5.ForeColor = Color.Black
            End If
        End If
        If temp1 = 5 Then
            schedules.TextBox6.Text = TextBox1.Text
            schedules.date6.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox6.ForeColor = Color.Red
            Else
                schedules.TextBox6.ForeColor = Color.Black
            End If
        End If
        If temp1 = 6 Then
            schedules.TextBox7.Text = TextBox1.Text
            schedules.date7.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox7.ForeColor = Color.Red
            Else
                schedules.TextBox7.ForeColor = Color.Black
            End If
        End If
        If temp1 = 7 Then
            schedules.TextBox8.Text = TextBox1.Text
            schedules.date8.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox8.ForeColor = Color.Red
            Else
                schedules.TextBox8.ForeColor = Color.Black
            End If
        End If
        If temp1 = 8 Then
            schedules.TextBox9.Text = TextBox1.Text
            schedules.date9.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox9.ForeColor = Color.Red
            Else
                schedules.TextBox9.ForeColor = Color.Black
            End If
        End If
        If temp1 = 9 Then
            schedules.TextBox10.Text = TextBox1.Text
            schedules.date10.Text = tempdate
            If tempdate = Date.Today Then
                schedules.TextBox10.ForeColor = Color.Red
            Else
                schedules.TextBox10.ForeColor = Color.Black
            End If
        End If
        ' Main is shown before the schedules form and this form are closed, so the user returns to
        ' the main window after a save.
        Main.Show()
        schedules.Close()
        Me.Close()
    End Sub
End Class
