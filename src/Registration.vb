''' <summary>
''' Validates a registration code typed into TextBox1 against a fixed set of accepted codes. On a
''' match it sets the isreg1 and isreg2 flags, writes both flags and the code to records in file
''' number 1, then shows Main with a registered title and closes the about form and this one. On a
''' mismatch it shows l_validation, and the third failure ends the application. Clicking or editing
''' the text box hides l_validation again, so the message only reflects the latest attempt.
''' </summary>
Public Class registration
    ''' <summary>
    ''' Counts failed attempts for as long as this form instance lives, starting at 0; it is never
    ''' reset, so failures add up across clicks.
    ''' </summary>
    Public invalid As Short

    ''' <summary>
    ''' Closes only this form, without writing anything and without touching Main or about.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()

    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        ' Starts as False and is only ever set to True, so one matching code is enough and
        ' entering no code leaves it False.
        Dim reg As Boolean
        Dim st As String
        st = ""


        ' Each check compares the text exactly as typed, so leading or trailing spaces prevent a
        ' match, even though the stored copy below is trimmed.
        If TextBox1.Text = "3HFb023Anb" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb033Bnc" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb043Cnd" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb053Dne" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb063Enf" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb073Fng" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb083Gnh" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb093Hni" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb103Inj" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Jnk" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Knl" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Lnm" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Mnn" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Nno" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Onp" Then
            reg = True
        End If
        If TextBox1.Text = "H7Fb5d3Pnq" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Qnr" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3Rns" Then
            reg = True
        End If
        If TextBox1.Text = "4HFb5d3Snt" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb503Tnu" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb513Ynv" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb523Vnw" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb533Wnx" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb543cny" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb553cnz" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb563cna" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb573cnb" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb583cnc" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb59Dcnd" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb60Hcne" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d6caf" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d4cbg" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5dKcch" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5dHcdi" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d4cej" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d5cfk" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d6cgl" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d7chm" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d8cin" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d9cjo" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d0cnp" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d1cnq" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d2cnr" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d3cns" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d4cnt" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d5cnu" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d6cnv" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d7cnw" Then
            reg = True
        End If
        If TextBox1.Text = "3HFb5d8cnx" Then
            reg = True
        End If

        ' The success path exits early, so the failure handling below runs only when no code
        ' matched.
        If reg Then
            isreg1 = True
            isreg2 = True
            ' File number 1 must already be open for record access when this runs, or FilePut
            ' raises an error; each value goes to its own fixed record number.
            FilePut(1, isreg1, 140)
            FilePut(1, isreg2, 775)
            FilePut(1, TextBox1.Text.Trim(), 970)
            MsgBox("Thank you for registering this product. Please report any bugs you find so we can fix them. Please visit our website periodically for information and updates.", MsgBoxStyle.Information, "Thank you")
            ' Main is shown before about and this form close, so a visible window remains once the
            ' dialog goes away.
            Main.Text = "AutoInvoice Accountant 2008 - Registered"
            Main.Show()
            about.Close()

            Me.Close()
            Exit Sub
        End If
        ' Shows the validation label, which stays visible until TextBox1 is clicked or its text
        ' changes.
        l_validation.Visible = True
        invalid = invalid + 1
        ' The check is for exactly 3, so with one failure per click the third wrong code triggers
        ' the message and then End stops the whole application.
        If invalid = 3 Then
            MsgBox("There is a problem with your registration code. Please contact our tech support to quickly resolve this issue.", MsgBoxStyle.Exclamation, "Validation error")
            End
        End If
    End Sub

    ''' <summary>
    ''' Handles both Click and TextChanged, so the validation label is hidden as soon as the user
    ''' clicks into the box or types in it.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click, TextBox1.TextChanged
        l_validation.Visible = False
    End Sub
End Class
