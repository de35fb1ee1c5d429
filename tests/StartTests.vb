''' <summary>
''' The program starts on the login form, with the portal's domains in the domain list and the login
''' button labelled.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ProgramStartsWithTheLoginWindowListingThePortalsDomains()
        Using app As New Program()
            Assert.Contains("localhost", app.Items("frm_login", "txt_domain"))
            Assert.Equal("Einloggen", app.Text("frm_login", "btn_login"))
        End Using
    End Sub
End Class
