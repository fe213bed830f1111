''' <summary>
''' Checks a month, day and year typed into three boxes, then stores the date for the client
''' selected in the clients form's ListBox1 and shows it on that form. Checks run in a fixed order:
''' numeric format, then range and digit count, then February and the 30-day months. Any failure
''' shows a message, focuses the offending box and exits before anything is written. Only a date
''' that passes every check is written to file number 2, in that client's slot, through the shared
''' cldate and vloc.
''' </summary>
Public Class AA_clients_editclientbusiness

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click

        If IsNumeric(t_mm.Text) = False Then
            MsgBox("The month you've entered is not in numeric format! Please correct.")
            t_mm.Focus()
            Exit Sub
        End If

        If IsNumeric(t_dd.Text) = False Then
            MsgBox("The day you've entered is not in numeric format! Please correct.")
            t_dd.Focus()
            Exit Sub
        End If

        If IsNumeric(t_yyyy.Text) = False Then
            MsgBox("The year you've entered is not in numeric format! Please correct.")
            t_yyyy.Focus()
            Exit Sub
        End If

        ' A single digit such as "5" is rejected, so months are always two characters, which the
        ' later month tests compare against literally, as in "02".
        If t_mm.Text.Trim = "" Or t_mm.Text.Length < 2 Or CDbl(t_mm.Text) > 12 Or CDbl(t_mm.Text) < 1 Then
            MsgBox("The month you've entered is invalid. Please enter a 2 digit month from 01 to 12.")
            t_mm.Focus()
            t_mm.SelectAll()
            Exit Sub
        End If

        If t_dd.Text.Trim = "" Or t_dd.Text.Length < 2 Or CDbl(t_dd.Text) > 31 Or CDbl(t_dd.Text) < 1 Then
            MsgBox("The day you've entered is invalid. Please enter a 2 digit day from 01 to 31.")
            t_dd.Focus()
            t_dd.SelectAll()
            Exit Sub
        End If

        If t_yyyy.Text.Trim = "" Or t_yyyy.Text.Length < 4 Then
            MsgBox("The year you've entered is invalid. Please enter a 4 digit year.")
            t_yyyy.Focus()
            t_yyyy.SelectAll()
            Exit Sub
        End If

        Dim d As Short, total_client_date As String

        d = CShort(t_dd.Text)

        ' With 29 February, 2023 is rejected and 2024 passes. In a leap year a day above 29 is
        ' silently replaced by "29", so "31" becomes 29 February.
        If t_mm.Text = "02" And d > 28 Then

            If DateTime.IsLeapYear(CInt(t_yyyy.Text)) = False Then
                MsgBox("February of " & t_yyyy.Text & " has only 28 days, please correct.")
                t_dd.Focus()
                t_dd.SelectAll()
                Exit Sub
            Else : If d > 29 Then
                    t_dd.Text = "29"
                End If
            End If
        End If

        If t_mm.Text = "04" And d > 30 Then
            MsgBox("April has only 30 days. Correct this invalid date.")
            t_dd.Focus()
            t_dd.SelectAll()
            Exit Sub
        End If

        If t_mm.Text = "06" And d > 30 Then
            MsgBox("June has only 30 days. Correct this invalid date.")
            t_dd.Focus()
            t_dd.SelectAll()
            Exit Sub
        End If

        If t_mm.Text = "09" And d > 30 Then
            MsgBox("September has only 30 days. Correct this invalid date.")
            t_dd.Focus()
            t_dd.SelectAll()
            Exit Sub
        End If

        If t_mm.Text = "11" And d > 30 Then
            MsgBox("November has only 30 days. Correct this invalid date.")
            t_dd.Focus()
            t_dd.SelectAll()
            Exit Sub
        End If

        ' The text is month/day/year whatever the culture's date order, so it is read as such.
        total_client_date = t_mm.Text & "/" & t_dd.Text & "/" & t_yyyy.Text
        cldate = Date.Parse(total_client_date, Globalization.CultureInfo.InvariantCulture)

        ' Each list position owns a 1000-unit slot in file 2, with the date at offset 180 within
        ' it. For example, selected index 2 gives 2180.
        vloc = (clients.ListBox1.SelectedIndex * 1000) + 180
        FilePut(2, cldate, vloc)

        clients.l_business_since.Text = "You have been doing business with this client since: " & CStr(cldate)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without writing anything to the file or the clients form.
    ''' </summary>
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub
End Class
