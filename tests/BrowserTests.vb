Public Class BrowserTests
    Private Shared ReadOnly Log As String = Path.Combine(Program.Work, "browser.log")

    ''' <summary>Runs the action and returns the address that the browser stand-in got.</summary>
    Private Shared Function Opened(ByVal action As Action) As String
        ' Deleting the old log first means the wait below can only be met by a log written in
        ' response to this action.
        File.Delete(Log)
        action()
        ' A trailing line feed marks a finished write, so the address is never read while only
        ' part of it has been written.
        Program.WaitFor(Function() File.Exists(Log) AndAlso File.ReadAllText(Log).EndsWith(vbLf))
        Return File.ReadAllText(Log).TrimEnd()
    End Function

    <Fact>
    Public Sub ManualLinkOpensThePortalsManual()
        Using app As New Program()
            Assert.Equal("http://awk.example/manual.php", Opened(Sub() app.Click("frm_login", "Label4")))
            Assert.NotNull(app.Form("frm_login"))
        End Using
    End Sub

    <Fact>
    Public Sub GuestbookOpensWithTheSitesGuestbookPassword()
        Using app As New Program()
            app.Login("localhost", "max", "geheim")
            Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
            Assert.Equal("http://localhost/index.php?s=guestbook&login=Z2FzdDEyMw==", Opened(Sub() app.Click("frm_select", "Button3")))
            Assert.NotNull(app.Form("frm_select"))
        End Using
    End Sub

    <Fact>
    Public Sub OpenPageButtonOpensThePublicPage()
        Using app As New Program()
            app.Open("Button5", "frm_inhalte")
            app.Choose("frm_inhalte", "ComboBox1", "start.html")
            Assert.Equal("http://localhost/index.php?s=start", Opened(Sub() app.Click("frm_inhalte", "Button8")))
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOnAFileOpensIt()
        Using app As New Program()
            app.Open("Button5", "frm_inhalte")
            app.Choose("frm_inhalte", "ListImg", "preise.pdf")
            ' OnDoubleClick is protected, so it is reached by reflection and run through Act on
            ' the program's thread, where the list's double-click handlers run.
            Dim doubleClick = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Equal("http://localhost/awk/content/b/preise.pdf", Opened(Sub() app.Act(Sub() doubleClick.Invoke(app.Ctl("frm_inhalte", "ListImg"), {EventArgs.Empty}))))
        End Using
    End Sub

    <Fact>
    Public Sub SiteButtonOpensTheSite()
        Using app As New Program()
            app.Open("Button4", "frm_links")
            Assert.Equal("http://localhost/index.php", Opened(Sub() app.Click("frm_links", "PictureBox3")))
        End Using
    End Sub
End Class
