Public Class DeleteSchedule

    Private Sub b_yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_yes.Click
        ' Blanks reminder slot stemp1 as ScheduleNotice does, so Timer1 no longer finds it due.
        vloc = 1000 + (stemp1 - 1) * 520
        FilePut(1, Space(500), vloc)
        Me.Close()
    End Sub

    Private Sub b_no_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_no.Click
        Me.Close()
    End Sub
End Class
