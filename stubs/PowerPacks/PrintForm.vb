' Stand-in for the PowerPacks PrintForm component, which is not to be had here. It holds only
' the members the program's forms call, and prints the form as it is drawn: the form's client
' area is copied to a bitmap and sent on one page through a PrintDocument to PrinterSettings, in
' the page layout of PrinterSettings.DefaultPageSettings.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks.Printing
    Public Class PrintForm
        Inherits Component

        Public Property Form As Form
        Public Property PrintAction As PrintAction
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Print()
            ' The dialogs that just closed over the form are let go and the form repainted first,
            ' so they are not left in the picture.
            For i As Integer = 1 To 5
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Next
            Form.Refresh()
            ' The client area is taken as it stands on the screen, children included (Mono's
            ' DrawToBitmap leaves out child controls).
            Dim area As Rectangle = Form.RectangleToScreen(Form.ClientRectangle)
            Using image As New Bitmap(area.Width, area.Height)
                Using screen As Graphics = Graphics.FromImage(image)
                    screen.CopyFromScreen(area.Location, Point.Empty, area.Size)
                End Using
                Using document As New PrintDocument()
                    document.PrinterSettings = PrinterSettings
                    document.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                    AddHandler document.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                                       Dim scale As Single = Math.Min(1.0F, Math.Min(e.MarginBounds.Width / image.Width, e.MarginBounds.Height / image.Height))
                                                       e.Graphics.DrawImage(image, e.MarginBounds.X, e.MarginBounds.Y, image.Width * scale, image.Height * scale)
                                                       e.HasMorePages = False
                                                   End Sub
                    document.Print()
                End Using
            End Using
        End Sub
    End Class
End Namespace
