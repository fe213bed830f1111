' Declares the public class WebUpdate, which holds no members or behavior.
Imports System.Windows.Forms

Public Class WebUpdate
End Class
