Imports AutoInvoice_Accountant_2008

Public Class StartTests
    <Fact>
    Public Sub FirstRunWritesDefaultsAdminLogoAndYearFile()
        RunApp(Sub()
                   FirstRun()
                   Assert.True(F.Main.Visible)
                   Assert.Equal("Ann Admin", F.Main.l_cusername.Text)
                   Assert.True(File.Exists(DataFile("logo.jpg")))
                   Assert.True(File.Exists(DataFile("comprev" & Date.Today.Year & ".ccc")))
               End Sub)
        ' The files as a later start reads them.
        RunApp(Sub()
                   LaterStart()
                   Assert.Equal("Acme Tools", F.Main.Label1.Text)
                   Assert.Equal(6D, taxes)
                   Assert.Equal(1S, invprints)
                   Assert.Equal("Ann Admin", F.Main.l_cusername.Text)
                   Assert.True(F.Main.b_users.Enabled)
               End Sub, keepFolder:=True)
    End Sub
End Class
