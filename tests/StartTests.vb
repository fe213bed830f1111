Imports AutoInvoice_Accountant_2008

''' <summary>
''' Each RunApp starts the program. With keepFolder:=True it reuses the data folder the previous run
''' left, which is how these tests check what an earlier run wrote.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstRunWritesDefaultsAdminLogoAndYearFile()
        RunApp(Sub()
                   FirstRun()
                   Assert.True(F.Main.Visible)
                   Assert.Equal("Ann Admin", F.Main.l_cusername.Text)
                   Assert.True(File.Exists(DataFile("logo.jpg")))
                   ' The revenue file is named for the current year, so this check follows the
                   ' clock of the machine running it.
                   Assert.True(File.Exists(DataFile("comprev" & Date.Today.Year & ".ccc")))
               End Sub)
        ' A later start reads the files back; a wrong password is refused first.
        RunApp(Sub()
                   ' A wrong password sets the status to "Invalid" and keeps the login form on
                   ' screen, and only then does LaterStart go on.
                   OnForm(Of loginall)(Sub(l)
                                           l.t_username.Text = "admin"
                                           l.t_password.Text = "nope"
                                           l.b_ok.PerformClick()
                                           Assert.Equal("Invalid", l.l_access_status.Text)
                                           Assert.True(l.Visible)
                                       End Sub)
                   LaterStart()
                   Assert.Equal("Acme Tools", F.Main.Label1.Text)
                   ' The tax of 6 and the single invoice printout are the values the first run
                   ' wrote, read back from the kept folder.
                   Assert.Equal(6D, taxes)
                   Assert.Equal(1S, invprints)
                   Assert.Equal("Ann Admin", F.Main.l_cusername.Text)
                   Assert.True(F.Main.b_users.Enabled)
               End Sub, keepFolder:=True)
    End Sub

    <Fact>
    Public Sub AboutRegisterRefusesAWrongKeyAndTakesOneFromTheList()
        RunApp(Sub()
                   FirstRun()
                   OnForm(Of about)(Sub(a)
                                        ' A fresh data folder shows as unregistered until a key is
                                        ' accepted.
                                        Assert.Equal("Unregistered", a.l_registered.Text)
                                        a.b_register.PerformClick()
                                    End Sub)
                   OnForm(Of registration)(Sub(r)
                                               r.TextBox1.Text = "3HFb023Anx"
                                               r.b_ok.PerformClick()
                                               ' A refused key only reveals the validation label
                                               ' with "Invalid", and the form stays open for the
                                               ' second key.
                                               Assert.True(r.l_validation.Visible)
                                               Assert.Equal("Invalid", r.l_validation.Text)
                                               r.TextBox1.Text = "3HFb023Anb"
                                               r.b_ok.PerformClick()
                                           End Sub)
                   OnMessage("OK")
                   ' Under Mono, about.Close() from the nested registration dialog leaves About open.
                   Answer(Function() If(Shown(Of registration)() Is Nothing And Shown(Of about)() IsNot Nothing, Sub() F.about.b_ok.PerformClick(), Nothing))
                   F.Main.b_about.PerformClick()
                   ' Both flags must be true after the accepted key, and the second RunApp checks
                   ' that they are still true after a restart from the same folder.
                   Assert.True(isreg1 And isreg2)
               End Sub)
        RunApp(Sub()
                   LaterStart()
                   Assert.True(isreg1 And isreg2)
               End Sub, keepFolder:=True)
    End Sub

    <Fact>
    Public Sub UnregisteredTheSixthClientOrItemLeadsToAboutWithMainBehind()
        RunApp(Sub()
                   FirstRun()
                   ' Five clients and five items are added while unregistered. The sixth of either
                   ' kind is the one this test expects to be turned away.
                   For i As Integer = 1 To 5
                       AddClient("a" & i)
                       AddItem("Item" & i, "I" & i, "1", "5")
                   Next
                   OnForm(Of clients)(Sub(c)
                                          c.t_client_name.Text = "a6"
                                          c.b_add_client.PerformClick()
                                      End Sub)
                   ' The OK answer is set up before the click that opens the clients form, whose
                   ' handler above tries to add the sixth client.
                   OnMessage("OK")
                   F.Main.b_client_profile.PerformClick()
                   WaitSteps()
                   ' The first message starts with the register prompt, About opens, and Main
                   ' stays visible behind it.
                   Assert.StartsWith("Please register to continue", Messages(0))
                   Assert.NotNull(Shown(Of about)())
                   Assert.True(F.Main.Visible)
                   F.about.b_ok.PerformClick()
                   F.Main.b_inventory.PerformClick()
                   ' The same limit holds for items, so adding a sixth through the inventory form
                   ' also ends at About.
                   F.inventory.t_search_item.Text = "Item6"
                   OnMessage("OK")
                   F.inventory.b_add.PerformClick()
                   WaitSteps()
                   Assert.NotNull(Shown(Of about)())
                   Assert.True(F.Main.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ADueReminderDeletedWithYesIsNotShownAgain()
        RunApp(Sub()
                   FirstRun()
                   ' Setting both flags makes the program count as registered, since the about
                   ' test shows both must be true after a key is accepted.
                   isreg1 = True
                   isreg2 = True
                   ClickLink(F.Main.LinkLabel1)
                   ClickOn(F.schedules.v1)
                   ' Both pickers set to today make the reminder due at once, so saving it brings
                   ' up the notice straight away.
                   F.schedules.DateTimePicker1.Value = Date.Today
                   F.schedules.DateTimePicker2.Value = Date.Today
                   F.EditSchedule.TextBox1.Text = "Call the bank"
                   F.EditSchedule.save_sch.PerformClick()
                   OnForm(Of ScheduleNotice)(Sub(n)
                                                 Assert.Equal("Call the bank", n.l_text.Text.Trim)
                                                 Assert.Equal(CStr(Date.Today), n.l_date.Text)
                                                 n.b_exit.PerformClick()
                                             End Sub)
                   ' Leaving the notice asks whether to delete the reminder, and Yes removes it.
                   OnForm(Of DeleteSchedule)(Sub(d) d.b_yes.PerformClick())
                   TickOf(F.Main.Timer1)
                   WaitSteps()
                   ' The first tick after the delete still leaves the old text in sc1Text.
                   Assert.Equal("Call the bank", sc1Text.Trim)
                   ' The slot is blank now: the next tick reads no date and shows nothing.
                   TickOf(F.Main.Timer1)
                   ' sc1Date ends on this literal, the value the tick leaves for an empty slot,
                   ' and no notice window is open.
                   Assert.Equal(#12/30/1899#, sc1Date)
                   Assert.Null(Shown(Of ScheduleNotice)())
               End Sub)
    End Sub
End Class

''' <summary>
''' A sale is saved in one run. The revenue file is then renamed to the previous year's name before
''' a second run from the same folder.
''' </summary>
Public Class YearTests
    <Fact>
    Public Sub TheFirstStartInANewYearCarriesTheAllYearsTotals()
        RunApp(Sub()
                   FirstRun()
                   BobBuysAHammer("PO-1")
                   F.newinvoice.b_SaveOnly.PerformClick()
               End Sub)
        ' Last year's file is all there is when the year turns.
        File.Move(DataFile("comprev" & Date.Today.Year & ".ccc"), DataFile("comprev" & Date.Today.Year - 1 & ".ccc"))
        RunApp(Sub()
                   LaterStart()
                   ' The new start writes a file for the current year. The all-years total keeps
                   ' the saved invoice's $10.60, while this year's total starts at $0.00.
                   Assert.True(File.Exists(DataFile("comprev" & Date.Today.Year & ".ccc")))
                   F.Main.b_view_company_revenue.PerformClick()
                   Assert.Equal("$10.60", F.BusinessRevenue.t_AllCash.Text)
                   Assert.Equal("$0.00", F.BusinessRevenue.t_totalCash.Text)
               End Sub, keepFolder:=True)
    End Sub
End Class

''' <summary>
''' A small shell script named xdg-open goes first on PATH. The program's link and folder opens
''' reach it, and it writes each argument to a file that the test reads back.
''' </summary>
Public Class HelpTests
    <Fact>
    Public Sub HelpAndTheWebsiteLinkOpenTheirPagesInTheBrowser()
        ' A browser that notes what it is asked to open.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "aia-browser-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(bin)
        ' The script appends its first argument as one line to the opened file in the same folder.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & bin & "/opened""" & vbLf)
        ' The script must be executable to be run from PATH.
        System.Diagnostics.Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
        ' Prepending the folder puts this script ahead of any other xdg-open on PATH.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Try
            RunApp(Sub()
                       FirstRun()
                       F.Main.b_help.PerformClick()
                       OnForm(Of about)(Sub(a)
                                            ClickLink(a.LinkLabel1)
                                            a.b_ok.PerformClick()
                                        End Sub)
                       F.Main.b_about.PerformClick()
                       ' The data folder opens where the program's files lie.
                       OnForm(Of settings)(Sub(st)
                                               ClickLink(st.link_OpenFolder)
                                               st.b_cancel.PerformClick()
                                           End Sub)
                       F.Main.b_settings.PerformClick()
                       WaitSteps()
                   End Sub)
        Finally
            ' PATH is restored in Finally, so a failing run does not leave the script in front for
            ' other tests.
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
        ' The opens run as separate processes, so the file is polled for up to ten seconds until
        ' it holds three lines: help, the website link in About, and the data folder from
        ' settings.
        Dim until As Date = Date.Now.AddSeconds(10)
        While Date.Now < until AndAlso (Not File.Exists(Path.Combine(bin, "opened")) OrElse File.ReadAllLines(Path.Combine(bin, "opened")).Length < 3)
            Threading.Thread.Sleep(100)
        End While
        ' Both sides are sorted because the three processes may write in any order.
        Assert.Equal(New String() {Folder, "http://www.softwarevendor.example/", "http://www.softwarevendor.example/AIA%20Pages/AA_Main.aspx"}.OrderBy(Function(l) l), File.ReadAllLines(Path.Combine(bin, "opened")).OrderBy(Function(l) l))
    End Sub
End Class
