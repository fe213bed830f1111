' Edits the business profile: company name, two address lines, phone, fax, e-mail and a logo
' picture. The text values live in shared globals, and save_data_dat and load_data_dat move them
' to and from fixed positions in file number 1, which must already be open whenever this form
' loads or saves. The logo is kept as logo.jpg under the local application data folder.
' PictureBox1_Click keeps the picked file's stream in myStream and sets temp6, and b_ok_Click
' later writes that stream over logo.jpg. On Ok the globals are saved and the open receipt,
' envelope, invoice and e-mail forms are refreshed before this form closes.
Imports System.IO

Public Class profile

    ''' <summary>
    ''' Holds the open stream of the logo picked in PictureBox1_Click until b_ok_Click writes it to
    ''' logo.jpg and sets it back to Nothing.
    ''' </summary>
    Public myStream As Stream = Nothing

    ''' <summary>
    ''' Each value has a fixed slot in file 1: name at 10, the two address lines at 40 and 70 (30
    ''' characters each), phone at 100 and fax at 120 (20 each), and e-mail at 815 (50). The
    ''' positions must match load_data_dat exactly.
    ''' </summary>
    Sub save_data_dat()
        vloc = 10
        ' Blanks are written over the whole slot first. Saving "Bob" over "Robertson Supply" then
        ' leaves "Bob" plus spaces rather than "Bobertson Supply".
        FilePut(1, "                              ", vloc)
        FilePut(1, cname, vloc)

        vloc = 40
        FilePut(1, "                              ", vloc)
        FilePut(1, caddr1, vloc)

        vloc = 70
        FilePut(1, "                              ", vloc)
        FilePut(1, caddr2, vloc)

        vloc = 100
        FilePut(1, "                    ", vloc)
        FilePut(1, cphone, vloc)

        vloc = 120
        FilePut(1, "                    ", vloc)
        FilePut(1, cfax, vloc)

        ' The e-mail slot is 50 characters wide and sits well apart from the other fields.
        vloc = 815
        FilePut(1, "                                                  ", vloc)
        FilePut(1, cemail, vloc)
    End Sub
    ''' <summary>
    ''' FileGet fills a string with as many characters as it already holds. That is why each global
    ''' is first set to blanks of exactly its slot width, so each read takes one whole slot.
    ''' </summary>
    Sub load_data_dat()
        cname = "                              "
        caddr1 = "                              "
        caddr2 = "                              "
        cphone = "                    "
        cfax = "                    "
        cemail = "                                                  "

        vloc = 10
        FileGet(1, cname, vloc)

        vloc = 40
        FileGet(1, caddr1, vloc)

        vloc = 70
        FileGet(1, caddr2, vloc)

        vloc = 100
        FileGet(1, cphone, vloc)

        vloc = 120
        FileGet(1, cfax, vloc)

        vloc = 815
        FileGet(1, cemail, vloc)

    End Sub
    ''' <summary>
    ''' Shows the picked JPEG at once but leaves its stream open in myStream, so b_ok_Click can save
    ''' it later.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_logo.Click
        ' The picture is cleared first, so a cancelled dialog leaves no stale logo on screen.
        p_logo.Image = Nothing
        Dim OpenFile As New System.Windows.Forms.OpenFileDialog()
        OpenFile.InitialDirectory = "c:\"
        OpenFile.Filter = "JPG(*.jpg)|*.jpg;*.jpeg"
        OpenFile.FilterIndex = 2
        OpenFile.RestoreDirectory = True

        If OpenFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = OpenFile.OpenFile()
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
                Me.Close()
            End Try
        End If

        ' With no stream from this pick or an earlier one, the whole profile form closes.
        If myStream Is Nothing Then
            Me.Close()
            Exit Sub
        End If
        p_logo.Image = Image.FromStream(myStream)
        ' Tells b_ok_Click there is a new logo to write to logo.jpg.
        temp6 = True

        ' Open invoice and receipt forms preview the new logo straight from the picked path,
        ' before it is saved.
        If newinvoice.Created = True Then
            newinvoice.p_logo.Image = Image.FromFile(OpenFile.FileName)
        End If
        If receipt.Created = True Then
            receipt.p_logo.Image = Image.FromFile(OpenFile.FileName)
        End If

    End Sub

    Private Sub profile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If no saved logo exists, the designer's default image is written to logo.jpg so later
        ' loads from that path have a file to read.
        ' The saved logo is read into memory, so the file is not held open and Ok can replace it.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg") Then
            p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
        Else
            p_logo.Image.Save(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")
        End If

        ' The first profile, opened over the first login, cannot be cancelled.
        b_cancel.Enabled = Not login.Visible
        'prepare form fields with saved data
        load_data_dat()
        ' Trim removes the blank padding that the fixed-width slots add.
        t_company_name.Text = cname.Trim()
        t_address1.Text = caddr1.Trim()
        t_address2.Text = caddr2.Trim()
        t_phone.Text = cphone.Trim()
        t_fax.Text = cfax.Trim()
        t_email.Text = cemail.Trim()

    End Sub

    Private Sub profile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' The two tests are exact opposites, so the title and the info line show the registered
        ' text only when both flags are True.
        If isreg1 = True And isreg2 = True Then
            Me.Text = "AutoInvoice Accountant 2008 - Registered"
            Info.Text = "AutoInvoice Accountant 2008 - Registered"
        End If

        If isreg1 = False Or isreg2 = False Then
            Me.Text = "AutoInvoice Accountant 2008 - Unregistered"
            Info.Text = "AutoInvoice Accountant 2008 - Unregistered"
        End If

    End Sub

    ''' <summary>
    ''' Ok deletes the old logo.jpg and writes the pending pick in its place, copies the text boxes
    ''' into the globals, and saves them. It then pushes the new values and logo to each open form
    ''' and closes.
    ''' </summary>
    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click

        If temp6 Then 'logo image changed
            ' temp6 is cleared before the delete is tried, so if the delete fails the pending logo
            ' is dropped.
            temp6 = False
            Try
                Dim fileToDelete As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg"
                File.Delete(fileToDelete)
            Catch ex As System.Exception
                ' After this message the block runs the same save and refresh as the normal path
                ' below, but without writing the new logo, and then leaves. logo.jpg keeps
                ' whatever it held.
                MsgBox("Unable to delete old logo image. We are aware of this minor problem and it almost always works correctly on the second try. If you keep getting this same message, please contact tech support and we will be more than happy to help you get your logo image loaded.", MsgBoxStyle.Exclamation, "Please try again.")
                '-----------START LOAD PROFILE AGAIN ------------------
                cname = t_company_name.Text
                caddr1 = t_address1.Text
                caddr2 = t_address2.Text
                cphone = t_phone.Text
                cfax = t_fax.Text
                cemail = t_email.Text

                save_data_dat()

                Main.Label1.Text = cname

                If receipt.Created Then
                    receipt.p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
                End If

                If envelope.Created Then
                    envelope.l_from1.Text = cname.Trim()
                    envelope.l_from2.Text = caddr1.Trim()
                    envelope.l_from3.Text = caddr2.Trim()
                    envelope.l_from1.BorderStyle = BorderStyle.None
                    envelope.l_from2.BorderStyle = BorderStyle.None
                    envelope.l_from3.BorderStyle = BorderStyle.None
                End If

                If newinvoice.Created Then
                    newinvoice.l_from.Text = "Ship from: " & cname
                    newinvoice.l_from1.Text = caddr1.Trim()
                    newinvoice.l_from2.Text = caddr2.Trim()
                    newinvoice.l_from3.Text = cphone.Trim()
                    newinvoice.p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
                End If

                If clients.Created And emailer.Created = False Then
                    clients.Show()
                End If

                If emailer.Created Then
                    emailer.p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
                    emailer.Show()
                End If

                Me.Close()
                Exit Sub
                '-----------END LOAD PROFILE AGAIN ------------------
            End Try
            ' A failed delete has already left through Exit Sub above, so the new image is saved
            ' only once the old file is gone.
            Dim LImg As Image
            ' The image is rebuilt from the stream kept by PictureBox1_Click, read again from its
            ' start; the chosen file is then let go.
            myStream.Position = 0
            LImg = Image.FromStream(myStream)
            LImg.Save(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")
            LImg.Dispose()
            myStream.Close()
            myStream = Nothing
        End If

        ' The globals must be set before save_data_dat, which writes only from them.
        cname = t_company_name.Text
        caddr1 = t_address1.Text
        caddr2 = t_address2.Text
        cphone = t_phone.Text
        cfax = t_fax.Text
        cemail = t_email.Text

        save_data_dat()

        ' The main window's label shows the saved company name.
        Main.Label1.Text = cname

        If receipt.Created Then
            ' Logo.jpg is read into memory, so other forms never hold the file open and a later Ok
            ' can delete it.
            receipt.p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
        End If

        If envelope.Created Then
            envelope.l_from1.Text = cname.Trim()
            envelope.l_from2.Text = caddr1.Trim()
            envelope.l_from3.Text = caddr2.Trim()
            envelope.l_from1.BorderStyle = BorderStyle.None
            envelope.l_from2.BorderStyle = BorderStyle.None
            envelope.l_from3.BorderStyle = BorderStyle.None
        End If

        If newinvoice.Created Then
            ' The invoice's third line shows the phone number, because the invoice has no separate
            ' phone label.
            newinvoice.l_from.Text = "Ship from: " & cname
            newinvoice.l_from1.Text = caddr1.Trim()
            newinvoice.l_from2.Text = caddr2.Trim()
            newinvoice.l_from3.Text = cphone.Trim()
            newinvoice.p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
        End If

        ' The client list is brought back only when no e-mail form exists. If an e-mail form
        ' exists, that form is shown instead.
        If clients.Created And emailer.Created = False Then
            clients.Show()
        End If

        If emailer.Created Then
            emailer.p_logo.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\logo.jpg")))
            emailer.Show()
        End If

        Me.Close()
    End Sub

    Private Sub t_company_name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_address2.KeyPress, t_address1.KeyPress, t_phone.KeyPress, t_email.KeyPress, t_fax.KeyPress, t_company_name.KeyPress
        ' Enter is turned into Tab, so it moves to the next field. Handled stops the key from also
        ' reaching the text box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            SendKeys.Send("{tab}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Each MouseMove handler below writes a hint for the control under the pointer into the Info
    ''' line.
    ''' </summary>
    Private Sub t_company_name_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_company_name.MouseMove
        Info.Text = "Enter your company name to be displayed on printouts."
    End Sub
    Private Sub t_address1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_address1.MouseMove
        Info.Text = "Enter your company address to be displayed on printouts."
    End Sub
    Private Sub t_address2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_address2.MouseMove
        Info.Text = "Enter your company address to be displayed on printouts."
    End Sub
    Private Sub t_phone_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_phone.MouseMove
        Info.Text = "Enter your company phone # to be displayed on printouts."
    End Sub
    Private Sub t_fax_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_fax.MouseMove
        Info.Text = "Enter your company fax # to be displayed on printouts. If you do not have a fax # then please leave it blank."
    End Sub
    Private Sub t_email_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_email.MouseMove
        Info.Text = "Enter your company e-mail address. All of the e-mailing functions in this application require an e-mail address."
    End Sub
    Private Sub p_logo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles p_logo.MouseMove
        Info.Text = "Click to change logo image."
    End Sub
    Private Sub b_ok_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_ok.MouseMove
        Info.Text = "Click to accept changes."
    End Sub
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        ' When Main is not there, cancel ends the program instead of going back to it. (Under
        ' Mono, Main reads disabled while this dialog is open over it, so Created is asked.)
        If Main.Created = False Then

            endtheprogram()

        End If

        Me.Close()
    End Sub
    Private Sub b_cancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_cancel.MouseMove
        Info.Text = "Click to cancel any changes."
    End Sub
    Private Sub b_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_help.Click
        ' Opens the profile help page in the default browser through the shell.
        Process.Start("http://www.rentavocomputercorp.example/AIA%20Pages/AA_Profile.aspx")
    End Sub
    Private Sub b_help_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b_help.MouseMove
        Info.Text = "Click the [?] question mark to go to the quick tutorial for your business profile."
    End Sub
End Class
