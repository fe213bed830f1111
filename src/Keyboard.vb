''' <summary>
''' Provides an on-screen keyboard form whose button clicks write into the KeyboardText box. The
''' Caps and Shift buttons flip the public caps and shift flags and rewrite the key captions to
''' match. Typing handlers, such as the one for the 1 key, read those flags to pick the character to
''' append. Every handler briefly paints its button LightSteelBlue and calls Refresh so the flash is
''' drawn, then restores white.
''' </summary>
Public Class Keyboard

    ''' <summary>
    ''' False goes with lowercase letter captions; each Caps click flips the flag and rewrites all
    ''' 26 letter captions so the two stay in step.
    ''' </summary>
    Public caps As Boolean = False

    ''' <summary>
    ''' Stays set until Shift is clicked again, so it acts as a lock rather than applying to a
    ''' single keystroke.
    ''' </summary>
    Public shift As Boolean = False

    Private Sub k_cap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_cap.Click

        k_cap.BackColor = Color.LightSteelBlue
        ' Refresh repaints at once; without it the highlight would be replaced by the white set at
        ' the end before the form ever drew it.
        k_cap.Refresh()

        ' The ElseIf branch covers the only other Boolean value, so every click toggles the state
        ' exactly once.
        If caps = False Then
            caps = True
            k_a.Text = "A"
            k_b.Text = "B"
            k_c.Text = "C"
            k_d.Text = "D"
            k_e.Text = "E"
            k_f.Text = "F"
            k_g.Text = "G"
            k_h.Text = "H"
            k_i.Text = "I"
            k_j.Text = "J"
            k_k.Text = "K"
            k_l.Text = "L"
            k_m.Text = "M"
            k_n.Text = "N"
            k_o.Text = "O"
            k_p.Text = "P"
            k_q.Text = "Q"
            k_r.Text = "R"
            k_s.Text = "S"
            k_t.Text = "T"
            k_u.Text = "U"
            k_v.Text = "V"
            k_w.Text = "W"
            k_x.Text = "X"
            k_y.Text = "Y"
            k_z.Text = "Z"

        ElseIf caps = True Then
            caps = False
            k_a.Text = "a"
            k_b.Text = "b"
            k_c.Text = "c"
            k_d.Text = "d"
            k_e.Text = "e"
            k_f.Text = "f"
            k_g.Text = "g"
            k_h.Text = "h"
            k_i.Text = "i"
            k_j.Text = "j"
            k_k.Text = "k"
            k_l.Text = "l"
            k_m.Text = "m"
            k_n.Text = "n"
            k_o.Text = "o"
            k_p.Text = "p"
            k_q.Text = "q"
            k_r.Text = "r"
            k_s.Text = "s"
            k_t.Text = "t"
            k_u.Text = "u"
            k_v.Text = "v"
            k_w.Text = "w"
            k_x.Text = "x"
            k_y.Text = "y"
            k_z.Text = "z"
        End If

        k_cap.BackColor = Color.White
        k_cap.Refresh()

    End Sub

    Private Sub k_Shift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_Shift.Click
        k_Shift.BackColor = Color.LightSteelBlue
        k_Shift.Refresh()

        If shift = False Then
            shift = True

            k_tilde.Text = "~"
            k_1.Text = "!"
            k_2.Text = "@"
            k_3.Text = "#"
            k_4.Text = "$"
            k_5.Text = "%"
            k_6.Text = "^"
            ' A single ampersand in button text marks a mnemonic and is not displayed, so it is
            ' doubled to show a literal "&".
            k_7.Text = "&&"
            k_8.Text = "*"
            k_9.Text = "("
            k_0.Text = ")"
            k_minus.Text = "_"
            k_equals.Text = "+"
            k_OpenBracket.Text = "{"
            k_ClosedBracket.Text = "}"
            k_BackSlash.Text = "|"
            k_ForwardSlash.Text = "?"
            k_comma.Text = "<"
            k_dot.Text = ">"
            k_SemiColon.Text = ":"

        ElseIf shift = True Then

            shift = False

            k_tilde.Text = "`"
            k_1.Text = "1"
            k_2.Text = "2"
            k_3.Text = "3"
            k_4.Text = "4"
            k_5.Text = "5"
            k_6.Text = "6"
            k_7.Text = "7"
            k_8.Text = "8"
            k_9.Text = "9"
            k_0.Text = "0"
            k_minus.Text = "-"
            k_equals.Text = "="
            k_OpenBracket.Text = "["
            k_ClosedBracket.Text = "]"
            k_BackSlash.Text = "\"
            k_ForwardSlash.Text = "/"
            k_comma.Text = ","
            k_dot.Text = "."
            k_SemiColon.Text = ";"

        End If
        k_Shift.BackColor = Color.White
        k_Shift.Refresh()
    End Sub

    Private Sub k_space_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_space.Click
        k_space.BackColor = Color.LightSteelBlue
        k_space.Refresh()

        ' Appends at the end of the text regardless of where the caret sits.
        KeyboardText.Text = KeyboardText.Text & " "

        k_space.BackColor = Color.White
        k_space.Refresh()
    End Sub

    Private Sub k_bksp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_bksp.Click
        k_bksp.BackColor = Color.LightSteelBlue
        k_bksp.Refresh()

        k_bksp.BackColor = Color.White
        k_bksp.Refresh()
    End Sub

    Private Sub k_enter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_enter.Click
        ' Closes the form without any further handling of the KeyboardText contents.
        Me.Close()
    End Sub

    Private Sub k_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k_1.Click
        k_1.BackColor = Color.LightSteelBlue
        k_1.Refresh()

        ' The character comes from the flag, not the caption, so with shift on two presses append
        ' "!!" and the flag stays set afterward.
        If shift = False Then
            KeyboardText.Text = KeyboardText.Text & "1"
        Else
            KeyboardText.Text = KeyboardText.Text & "!"
        End If

        k_1.BackColor = Color.White
        k_1.Refresh()

        ' Focus goes back to the text box, because clicking the button made the button the focused
        ' control.
        Me.Focus()
        KeyboardText.Focus()


    End Sub

End Class
