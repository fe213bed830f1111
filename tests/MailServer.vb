Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the SMTP stand-in (stubs/smtp_server.py) on a free port of 127.0.0.1 under 32768 for a test class,
''' with user "mailer" and password "secret", storing what it accepts in a maildir.
''' </summary>
Public Class MailServer
    Implements IDisposable
    Public ReadOnly Port As Integer
    Public ReadOnly Maildir As String = Path.Combine(Path.GetTempPath(), "aia-mail-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly server As Process

    Public Sub New()
        ' Settings keeps the port in a Short, so a free one under 32768 is taken.
        Port = 10025 + New Random().Next(20000)
        Do
            Try
                Dim probe As New TcpListener(IPAddress.Loopback, Port)
                probe.Start()
                probe.Stop()
                Exit Do
            Catch ex As SocketException
                Port += 1
            End Try
        Loop
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "stubs", "smtp_server.py"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Join(" ", Path.Combine(root, "stubs", "smtp_server.py"), Port, "mailer", "secret", Maildir)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        server.StandardOutput.ReadLine()
    End Sub

    ''' <summary>The messages stored so far, as their raw text.</summary>
    Public Function Messages() As List(Of String)
        Dim found As New List(Of String)
        Dim box As String = Path.Combine(Maildir, "new")
        If Directory.Exists(box) Then
            For Each m As String In Directory.GetFiles(box)
                found.Add(File.ReadAllText(m))
            Next
        End If
        Return found
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' TERM lets it take its certificate out of the trust store.
        Process.Start("kill", server.Id.ToString()).WaitForExit()
        server.WaitForExit(5000)
    End Sub
End Class
