Imports Automatik_Webpage_Konfig

Public Class LoginTests
    <Fact>
    Public Sub RightLoginShowsTheSelectionScreen()
        Dim ini As String = Path.Combine(Program.Site, "settings.ini")
        Dim settings As String = File.ReadAllText(ini)
        ' The site's list of automatic functions ends with its separator.
        File.WriteAllText(ini, settings.Replace("page_autocontent=news;downloads", "page_autocontent=news;downloads;"))
        ' The Finally restores settings.ini, which other tests also read, whatever the outcome.
        Try
            Using app As New Program()
                app.Login("localhost", "max", "geheim")
                Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
                Assert.Null(app.Form("frm_login"))
                Assert.Equal("Guten Tag, Max Muster!", app.Text("frm_select", "GroupBox1"))
                ' The used space varies, so only its number format is matched; the 50MB limit
                ' comes from server_maxsize in settings.ini.
                Assert.Matches("^Auf den Server sind bereits [0-9.]+MB von 50MB belegt\.$", app.Text("frm_select", "Label11"))
                Assert.Equal("AWK Version: 1.0.0.0 <-> Webversion: 1.0.X", app.Text("frm_select", "Label10"))
                ' The function list news;downloads; is split at semicolons into News and
                ' Downloads, and the empty piece after the trailing separator is not listed.
                Assert.Equal({"News", "Downloads"}, app.Items("frm_select", "ComboBox1"))
            End Using
        Finally
            File.WriteAllText(ini, settings)
        End Try
    End Sub

    <Fact>
    Public Sub SwitchedOffFeaturesAreGreyAndLocked()
        Using app As New Program()
            ' This account has images switched off and links on, so clicking btn_images must show
            ' the lock message instead of opening the gallery.
            app.Login("localhost", "erika", "passwort")
            Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
            Assert.False(app.Read(Function() CType(app.Ctl("frm_select", "pic_images"), Control).Enabled))
            Assert.True(app.Read(Function() CType(app.Ctl("frm_select", "pic_links"), Control).Enabled))
            app.Click("frm_select", "btn_images")
            Assert.StartsWith("Gesperrt!: Diese Funktion ist in Ihrer Programm-Version gesperrt!", app.Box())
            Assert.Null(app.Form("frm_images"))
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordStaysOnTheLoginWindow()
        Using app As New Program()
            ' A wrong password leaves the login window open and the selection screen unopened.
            app.Login("localhost", "max", "falsch")
            Assert.StartsWith("Login fehlgeschlagen!: Falsche Logindaten!", app.Box())
            app.Idle()
            Assert.NotNull(app.Form("frm_login"))
            Assert.Null(app.Form("frm_select"))
        End Using
    End Sub

    <Fact>
    Public Sub OtherWebVersionAsksBeforeGoingOn()
        Dim version As String = Path.Combine(Program.Work, "www", "awk.version")
        ' A web version that differs from the program's asks first: answering No keeps the login
        ' window, while logging in again and answering Yes goes on, and the selection screen then
        ' shows the version read from this file.
        File.WriteAllText(version, "2.0")
        Try
            Using app As New Program()
                app.Login("localhost", "max", "geheim")
                Assert.StartsWith("Versionen ungleich!: Die Programmversion ist nicht gleich der Webversion.", app.Box(DialogResult.No))
                app.Idle()
                Assert.NotNull(app.Form("frm_login"))
                app.Click("frm_login", "btn_login")
                app.Box(DialogResult.Yes)
                Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
                Assert.Equal("AWK Version: 1.0.0.0 <-> Webversion: 2.0.X", app.Text("frm_select", "Label10"))
            End Using
        Finally
            ' Writes back the version the other tests expect.
            File.WriteAllText(version, "1.0")
        End Try
    End Sub

    <Fact>
    Public Sub UpdateButtonAsksThePortal()
        ' The update check reads the portal's version file: with the program's own version it
        ' reports no update, and with a higher one it offers the new version, which is declined
        ' here with No.
        Dim version As String = Path.Combine(Program.Work, "portal", "version.txt")
        Using app As New Program()
            app.Click("frm_login", "Button1")
            Assert.StartsWith("Kein Update!", app.Box())
            File.WriteAllText(version, "1.2.0.0")
            Try
                app.Click("frm_login", "Button1")
                Assert.StartsWith("Neue Version: Es ist eine neue Version verfügbar!", app.Box(DialogResult.No))
            Finally
                File.WriteAllText(version, "1.0.0.0")
            End Try
        End Using
    End Sub
End Class

''' <summary>
''' Checks that settings stored by the program persist: the login remembered across starts, and
''' ReadIniFile/WriteIniFile on a scratch file.
''' </summary>
Public Class IniTests
    <Fact>
    Public Sub LoginIsRememberedAcrossStarts()
        Using app As New Program()
            app.Login("localhost", "erika", "passwort")
            Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
        End Using
        ' A second start must fill in the domain and user saved by the first login.
        Using app As New Program()
            Assert.Equal("localhost", app.Text("frm_login", "txt_domain"))
            Assert.Equal("erika", app.Text("frm_login", "txt_user"))
        End Using
    End Sub

    <Fact>
    Public Sub ReadAndWriteIniFileFollowTheWindowsRules()
        ' A GUID in the name ensures the file does not exist at first.
        Dim ini As String = Path.Combine(Path.GetTempPath(), "awk-test-" & Guid.NewGuid().ToString() & ".ini")
        ' A missing file yields this fixed message rather than an empty string.
        Assert.Equal("INI-Datei nicht vorhanden!", ReadIniFile(ini, "settings", "user_name"))
        Try
            WriteIniFile(ini, "settings", "user_name", "max")
            WriteIniFile(ini, "other", "user_name", "erika")
            Assert.Equal("", ReadIniFile(ini, "settings", "missing"))
            ' Section names match regardless of case.
            Assert.Equal("max", ReadIniFile(ini, "SETTINGS", "user_name"))
            ' Values store = as -- and read back decoded; sections stay in the order they were
            ' first written, and every line ends with CRLF.
            WriteIniFile(ini, "settings", "user_name", "a=b")
            Assert.Equal("a=b", ReadIniFile(ini, "settings", "user_name"))
            Assert.Equal("erika", ReadIniFile(ini, "other", "user_name"))
            Assert.Equal("[settings]" & vbCrLf & "user_name=a--b" & vbCrLf & "[other]" & vbCrLf & "user_name=erika" & vbCrLf, File.ReadAllText(ini))
        Finally
            File.Delete(ini)
        End Try
    End Sub
End Class
