''' <summary>
''' Closes a schedule notice: the labels are cleared, then either the DeleteSchedule form is shown
''' or this notice's slot in open file number 1 is blanked before the form closes.
''' </summary>
Public Class ScheduleNotice

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        l_text.Text = ""
        l_date.Text = ""
        If ds = True Then
            DeleteSchedule.Show()
        Else
            ' Each slot is 520 positions wide and the first starts at 1000, so stemp1 = 3 gives
            ' 1000 + 2 * 520 = 2040.
            vloc = 1000 + (stemp1 - 1) * 520
            FilePut(1, "                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                                    ", vloc)
            Me.Close()
        End If
        Me.Close()
    End Sub

End Class
