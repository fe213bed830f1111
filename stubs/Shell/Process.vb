' Stand-in for System.Diagnostics.Process.Start(target) as the program calls it for web pages
' and folders. Mono 6.8's shell execute gives up once running the target itself fails and never
' reaches xdg-open, so the target is handed to xdg-open here. In the program's own namespace, it
' is the Process that the program's unqualified calls find.
Imports System.Diagnostics

Namespace AutoInvoice_Accountant_2008
    Public Class Process
        Public Shared Function Start(ByVal target As String) As System.Diagnostics.Process
            ' A folder is named as the program names its files (LocalApplicationData &
            ' "\AutoInvoice Accountant\"), so xdg-open gets the folder in which those files lie; a
            ' web address goes as it is.
            If Not target.Contains("://") Then target = IO.Path.GetDirectoryName(target)
            Return System.Diagnostics.Process.Start(New ProcessStartInfo("xdg-open", """" & target & """") With {.UseShellExecute = False})
        End Function
    End Class
End Namespace
