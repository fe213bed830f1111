''' <summary>
''' A notice window that b_email_Click shows and repaints before sending mail, then closes.
''' </summary>
Public Class SendingMail
End Class
