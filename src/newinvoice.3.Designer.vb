Partial Class newinvoice
    Inherits System.Windows.Forms.Form

End Class
