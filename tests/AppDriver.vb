Imports System.Collections.Generic
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms as a user would: each test runs on its own UI thread (so it gets
''' its own default form instances) with its own data folder, and the steps queued with Answer
''' act on the dialogs that the program opens, from a timer that ticks inside their loops.
''' </summary>
Friend Module AppDriver
    Public Messages As New List(Of String)
    Private steps As New Queue(Of Func(Of Action))
    Private poster As Control
    Public Folder As String
    Private failure As Exception

    ''' <summary>Keeps the first failure and ends the dialogs that wait for steps that will not come.</summary>
    Private Sub Fail(ByVal ex As Exception)
        failure = If(failure, ex)
        steps.Clear()
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            open.Close()
        Next
    End Sub

    Public ReadOnly Property F As AutoInvoice_Accountant_2008.My.MyProject.MyForms
        Get
            Return AutoInvoice_Accountant_2008.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The data file as the program names it (LocalApplicationData &amp; "\AutoInvoice Accountant\...").</summary>
    Public Function DataFile(ByVal name As String) As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AutoInvoice Accountant\" & name
    End Function

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer
    Private displayChecked As Boolean

    ''' <summary>
    ''' Waits for the X server before Windows Forms first opens it, since a display that does not
    ''' answer at that moment fails Windows Forms for the whole test run.
    ''' </summary>
    Private Sub WaitForDisplay()
        If displayChecked Then Exit Sub
        For attempt As Integer = 1 To 50
            Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
            If display <> IntPtr.Zero Then
                XCloseDisplay(display)
                Exit For
            End If
            Thread.Sleep(200)
        Next
        displayChecked = True
    End Sub

    Public Sub RunApp(ByVal body As Action, Optional ByVal keepFolder As Boolean = False)
        WaitForDisplay()
        If Not keepFolder OrElse Folder Is Nothing Then
            Folder = Path.Combine(Path.GetTempPath(), "aia-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(Folder, "data"))
        End If
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Folder, "data"))
        Messages.Clear()
        steps.Clear()
        failure = Nothing
        ' Each start is a new process for the program: its shared variables begin empty.
        For Each variable As FieldInfo In GetType(AutoInvoice_Accountant_2008.Main).Assembly.GetType("AutoInvoice_Accountant_2008.Module1").GetFields(BindingFlags.Public Or BindingFlags.Static)
            variable.SetValue(Nothing, If(variable.FieldType.IsValueType, Activator.CreateInstance(variable.FieldType), Nothing))
        Next
        Dim t As New Thread(Sub()
                                Dim timer As System.Windows.Forms.Timer = Nothing
                                Try
                                    poster = New Control()
                                    poster.CreateControl()
                                    timer = New System.Windows.Forms.Timer With {.Interval = 40}
                                    AddHandler timer.Tick, AddressOf Tick
                                    timer.Start()
                                    AddHandler Application.ThreadException, Sub(o, ev) Fail(ev.Exception)
                                    body()
                                Catch ex As Exception
                                    failure = If(failure, ex)
                                Finally
                                    timer.Stop()
                                    For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
                                        open.Dispose()
                                    Next
                                    CloseProgramFiles()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        ' The program formats money for a dollar locale.
        t.CurrentCulture = New Globalization.CultureInfo("en-US")
        t.Start()
        If Not t.Join(45000) Then Throw New TimeoutException("the forms did not return: " & steps.Count & " step(s) left; " & String.Join(" | ", Messages))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.True(steps.Count = 0, steps.Count & " dialog step(s) were never reached")
    End Sub

    ''' <summary>Closes the files the program has open, as End does (FileClose closes only the caller's).</summary>
    Public Sub CloseProgramFiles()
        GetType(FileSystem).GetMethod("CloseAllFiles", BindingFlags.NonPublic Or BindingFlags.Static, Nothing, New Type() {GetType(Assembly)}, Nothing).Invoke(Nothing, New Object() {GetType(AutoInvoice_Accountant_2008.Main).Assembly})
    End Sub

    ''' <summary>Queues a step; once it returns an action, that action runs from the message queue.</summary>
    Public Sub Answer(ByVal [step] As Func(Of Action))
        steps.Enqueue([step])
    End Sub

    ''' <summary>Queues a step that acts on the form of type T once it is shown.</summary>
    Public Sub OnForm(Of T As Form)(ByVal act As Action(Of T))
        Answer(Function()
                   Dim found As T = Shown(Of T)()
                   If found Is Nothing Then Return Nothing
                   Return Sub() act(found)
               End Function)
    End Sub

    ''' <summary>Queues the answer to the next message box, keeping its text in Messages.</summary>
    Public Sub OnMessage(ByVal button As String)
        Answer(Function()
                   For Each open As Form In Application.OpenForms
                       If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                           Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                           For Each b As Button In CType(open.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open), Button())
                               If b IsNot Nothing AndAlso b.Text.Replace("&", "") = button Then Return Sub() b.PerformClick()
                           Next
                           Throw New Exception("no " & button & " on: " & Messages(Messages.Count - 1))
                       End If
                   Next
                   Return Nothing
               End Function)
    End Sub

    ''' <summary>Queues OK on the next page setup dialog.</summary>
    Public Sub OnPageSetupOK()
        OnDialog("OK")
    End Sub

    ''' <summary>Queues the answer to the next common dialog: a file's full path typed in its name box where one is given, then the button.</summary>
    Public Sub OnDialog(ByVal button As String, Optional ByVal file As String = "")
        Answer(Function()
                   For Each open As Form In Application.OpenForms
                       Dim b As Button = If(open.Visible AndAlso open.GetType().Name = "DialogForm", FindButton(open, button), Nothing)
                       If b IsNot Nothing Then Return Sub()
                                                          If file <> "" Then open.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                                          b.PerformClick()
                                                      End Sub
                   Next
                   Return Nothing
               End Function)
    End Sub

    Private Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then Return CType(c, Button)
            Dim inner As Button = FindButton(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Waits until the printer has no job left, and gives the time then.</summary>
    Public Function PrinterIdle() As Date
        Dim until As Date = Date.Now.AddSeconds(30)
        Do
            Dim queue As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("lpstat", "-o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim jobs As String = queue.StandardOutput.ReadToEnd()
            queue.WaitForExit()
            If jobs.Trim = "" OrElse Date.Now > until Then Exit Do
            Thread.Sleep(200)
        Loop
        Thread.Sleep(1100)
        Return Date.Now
    End Function

    ''' <summary>The PDF files the printer stand-in wrote after the given time, once it is done.</summary>
    Public Function PrintedSince(ByVal start As Date) As List(Of String)
        PrinterIdle()
        Return Directory.GetFiles(Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"), "*.pdf").Where(Function(pdf) File.GetLastWriteTime(pdf) >= start).ToList()
    End Function

    Public Function Shown(Of T As Form)() As T
        For Each open As Form In Application.OpenForms
            If TypeOf open Is T AndAlso open.Visible Then Return CType(open, T)
        Next
        Return Nothing
    End Function

    ''' <summary>Raises a timer's Tick as its interval does.</summary>
    Public Sub TickOf(ByVal t As System.Windows.Forms.Timer)
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Follows a link label's link as a click on it does.</summary>
    Public Sub ClickLink(ByVal l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, New Object() {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ''' <summary>Raises a control's DoubleClick as a double click does.</summary>
    Public Sub DoubleClickOn(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Raises a control's Click as a mouse click does, for labels and pictures.</summary>
    Public Sub ClickOn(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Lets the forms' own loops run until the queued steps are done.</summary>
    Public Sub WaitSteps()
        Dim until As Date = Date.Now.AddSeconds(30)
        While steps.Count > 0 AndAlso Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        ' The last step's action was only posted: let it run.
        For i As Integer = 1 To 5
            Application.DoEvents()
            Thread.Sleep(10)
        Next
        If steps.Count > 0 Then
            Dim names As String = ""
            For Each open As Form In Application.OpenForms
                names &= open.GetType().Name & If(open.Visible, "+ ", "- ")
            Next
            Throw New Exception(steps.Count & " step(s) left; forms: " & names & String.Join(" | ", Messages))
        End If
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        If steps.Count = 0 Then Exit Sub
        Dim [step] As Func(Of Action) = steps.Peek()
        Dim act As Action = [step]()
        If act Is Nothing OrElse steps.Count = 0 OrElse steps.Peek() IsNot [step] Then Exit Sub
        steps.Dequeue()
        ' Mono keeps an exception of a BeginInvoke callback for EndInvoke, so it is passed on here.
        poster.BeginInvoke(New Action(Sub()
                                          Try
                                              act()
                                          Catch ex As Exception
                                              Fail(ex)
                                          End Try
                                      End Sub))
    End Sub

    ''' <summary>
    ''' A first run as a user makes it: the disclaimer, the first login (admin "admin", password
    ''' "pw") and the business profile, ending with the main window shown.
    ''' </summary>
    Public Sub FirstRun()
        OnForm(Of AutoInvoice_Accountant_2008.Disclaimer)(Sub(d) d.b_ok.PerformClick())
        OnForm(Of AutoInvoice_Accountant_2008.login)(Sub(l)
                                                           l.t_full_name.Text = "Ann Admin"
                                                           l.t_username.Text = "admin"
                                                           l.t_password.Text = "pw"
                                                           l.b_ok.PerformClick()
                                                       End Sub)
        OnForm(Of AutoInvoice_Accountant_2008.profile)(Sub(p)
                                                             ' The first profile cannot be cancelled.
                                                             Assert.False(p.b_cancel.Enabled)
                                                             p.t_company_name.Text = "Acme Tools"
                                                             p.t_address1.Text = "1 Main St"
                                                             p.t_address2.Text = "Springfield"
                                                             p.t_phone.Text = "555-0100"
                                                             p.t_email.Text = "shop@acme.test"
                                                             p.b_ok.PerformClick()
                                                         End Sub)
        F.Main.Show()
        WaitSteps()
    End Sub

    ''' <summary>A later start: loginall asks, and the given user logs in.</summary>
    Public Sub LaterStart(Optional ByVal user As String = "admin", Optional ByVal password As String = "pw")
        OnForm(Of AutoInvoice_Accountant_2008.loginall)(Sub(l)
                                                              l.t_username.Text = user
                                                              l.t_password.Text = password
                                                              l.b_ok.PerformClick()
                                                          End Sub)
        F.Main.Show()
        WaitSteps()
    End Sub
End Module
