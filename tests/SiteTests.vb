Imports Automatik_Webpage_Konfig

''' <summary>
''' The quicklinks folder is shared by every test in this class: one file per link, whose name comes
''' from the address and whose text is the description; the combo box lists these links.
''' </summary>
Public Class LinksTests
    ''' <summary>
    ''' SaysWhenThereAreNoQuickLinks moves this folder away for a while, and its Finally block moves
    ''' it back so the other tests still find it.
    ''' </summary>
    Private Shared ReadOnly Links As String = Path.Combine(Program.Site, "quicklinks")

    Private Shared Function LinkFile(ByVal address As String) As String
        ' The file name is the Base64 text of the address's UTF-8 bytes plus ".dsc"; since Base64
        ' output can contain "+", "/" and "=", the name may not be a plain file name as it stands.
        Return Path.Combine(Links, Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(address)) & ".dsc")
    End Function

    <Fact>
    Public Sub ListsAddsChangesAndDeletesQuickLinks()
        Using app As New Program()
            ' Open takes a button name and the form it should bring up, as the later tests do by
            ' hand with frm_select's Button4 and frm_links.
            app.Open("Button4", "frm_links")
            ' The seeded site has one link; below the real links come a separator row and the
            ' "Neuer Quick-Link" entry for adding one.
            Assert.Equal({"http://www.example.org", "- - - - - - - - - - - - - - - -", "Neuer Quick-Link"}, app.Items("frm_links", "ComboLinks"))
            app.Choose("frm_links", "ComboLinks", "http://www.example.org")
            ' Choosing a link loads the text of its file into the description box.
            Assert.Equal("Beispielseite", app.Text("frm_links", "TextBox_Desc"))

            app.Choose("frm_links", "ComboLinks", "Neuer Quick-Link")
            app.SetText("frm_links", "TextBox_Url", "http://neu.example")
            app.SetText("frm_links", "TextBox_Desc", "Neu")
            app.Click("frm_links", "Button1")
            ' Adding a link writes only the description into the new link's file.
            Assert.Equal("Neu", File.ReadAllText(LinkFile("http://neu.example")))

            app.Choose("frm_links", "ComboLinks", "http://neu.example")
            app.SetText("frm_links", "TextBox_Url", "http://anders.example")
            ' Saving a changed address on an existing link renames it: the description moves to
            ' the new address's file and the old file must be gone.
            app.Click("frm_links", "Button1")
            Assert.Equal("Neu", File.ReadAllText(LinkFile("http://anders.example")))
            Assert.False(File.Exists(LinkFile("http://neu.example")))

            app.Choose("frm_links", "ComboLinks", "http://anders.example")
            app.Click("frm_links", "Button2")
            ' Deleting asks for confirmation; Box answers that dialog, and Idle lets the form
            ' finish before the files are checked.
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.False(File.Exists(LinkFile("http://anders.example")))
            ' After the delete the list is back to how the test found it.
            Assert.Equal({"http://www.example.org", "- - - - - - - - - - - - - - - -", "Neuer Quick-Link"}, app.Items("frm_links", "ComboLinks"))

            ' An address whose file name holds a "/".
            app.Choose("frm_links", "ComboLinks", "Neuer Quick-Link")
            app.SetText("frm_links", "TextBox_Url", "http://shop.example/?id=1")
            app.SetText("frm_links", "TextBox_Desc", "Shop")
            app.Click("frm_links", "Button1")
            Assert.Equal("Shop", File.ReadAllText(LinkFile("http://shop.example/?id=1")))
        End Using
    End Sub

    <Fact>
    Public Sub FtpWorkGoesToTheFtpHostWhereItIsNotTheWebHost()
        ' The site answers on every loopback address, its FTP server on 127.0.0.1 (localhost) alone.
        Dim accounts As String = Path.Combine(Program.Work, "portal", "accounts.txt")
        ' Both files are read first so the Finally block can put them back even if an assertion
        ' fails.
        Dim before As String = File.ReadAllText(accounts)
        Dim settings As String = File.ReadAllText(Path.Combine(Program.Site, "settings.ini"))
        File.AppendAllText(accounts, "awk_id=3;awk_user=anna;awk_realname=Anna;awk_psw=anna1;awk_domain=127.0.0.2;awk_gbpsw=gast123;awk_domainpath=/awk;ftp_domain=localhost;ftp_user=awkftp;ftp_psw=ftp123;ftp_path=/awk;awk_images=1;awk_links=1;awk_news=1;awk_content=1;awk_guestbook=1;awk_contact=1;awk_pagesettings=1;awk_newsbbc=1;awk_kalender=1;" & vbLf)
        Try
            Using app As New Program()
                app.Login("127.0.0.2", "anna", "anna1")
                Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
                app.Click("frm_select", "Button4")
                Program.WaitFor(Function() app.Form("frm_links") IsNot Nothing)
                app.Choose("frm_links", "ComboLinks", "http://www.example.org")
                app.SetText("frm_links", "TextBox_Url", "http://www.example.org/neu")
                app.Click("frm_links", "Button1")
                ' The rename only succeeds if it went to ftp_domain, which shows link changes use
                ' the FTP host.
                Assert.False(File.Exists(LinkFile("http://www.example.org")))
                Assert.Equal("Beispielseite", File.ReadAllText(LinkFile("http://www.example.org/neu")))
                app.Act(Sub() app.Form("frm_links").Close())
                app.Click("frm_select", "Button7")
                Program.WaitFor(Function() app.Form("frm_serverset") IsNot Nothing)
                app.SetText("frm_serverset", "ini_page_name", "Anna")
                app.Click("frm_serverset", "Button1")
                ' Saving the page settings must take the same FTP route, or this message would not
                ' appear.
                Assert.StartsWith("Einstellungen übertragen!", app.Box())
            End Using
        Finally
            File.WriteAllText(accounts, before)
            File.WriteAllText(Path.Combine(Program.Site, "settings.ini"), settings)
            File.Delete(LinkFile("http://www.example.org/neu"))
            ' The rename above deleted the seeded link, so its file is written back with its
            ' original description.
            File.WriteAllText(LinkFile("http://www.example.org"), "Beispielseite")
        End Try
    End Sub

    <Fact>
    Public Sub SaysWhenThereAreNoQuickLinks()
        ' Moving the folder instead of deleting it keeps its files for the Finally block.
        Dim moved As String = Links & ".weg"
        Directory.Move(Links, moved)
        Try
            Using app As New Program()
                app.Login("localhost", "max", "geheim")
                Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
                app.Click("frm_select", "Button4")
                ' With no quicklinks folder, clicking Button4 shows this message.
                Assert.StartsWith("Login fehlgeschlagen!: Keine Quicklinks gefunden!", app.Box())
            End Using
        Finally
            Directory.Move(moved, Links)
        End Try
    End Sub
End Class

Public Class ServersetTests
    Private Shared ReadOnly Ini As String = Path.Combine(Program.Site, "settings.ini")

    <Fact>
    Public Sub ShowsAndSavesOnlyTheChangedSettings()
        ' The untouched settings file is both the restore point and the base for the exact
        ' comparison after saving.
        Dim before As String = File.ReadAllText(Ini)
        Try
            Using app As New Program()
                app.Open("Button7", "frm_serverset")
                Assert.Equal("Musterseite", app.Text("frm_serverset", "ini_page_title"))
                ' A multi-line value comes back with line breaks inside the text box.
                Assert.Equal("Muster GmbH" & vbNewLine & "Musterweg 1", app.Text("frm_serverset", "ini_page_kontakt_inhaber"))
                Assert.True(app.Read(Function() CType(app.Ctl("frm_serverset", "ini_page_counter_total"), CheckBox).Checked))
                app.SetText("frm_serverset", "ini_page_title", "Neuer Titel")
                app.SetText("frm_serverset", "ini_page_gb_psw", "geheim2")
                ' A field edited but not yet saved is shown in blue.
                Assert.Equal(Color.Blue, app.Read(Function() CType(app.Ctl("frm_serverset", "ini_page_title"), Control).ForeColor))
                ' An edit for one page or department outlives choosing another one.
                app.Choose("frm_serverset", "ini_page_autocontent_site", "news")
                app.SetText("frm_serverset", "ini_page_autocontent_siteset", "7")
                app.Choose("frm_serverset", "ini_page_autocontent_site", "downloads")
                ' Each choice in the site list keeps its own value: downloads still shows 10 while
                ' news keeps the 7 typed above.
                Assert.Equal("10", app.Text("frm_serverset", "ini_page_autocontent_siteset"))
                app.Choose("frm_serverset", "ini_page_autocontent_site", "news")
                Assert.Equal("7", app.Text("frm_serverset", "ini_page_autocontent_siteset"))
                app.Choose("frm_serverset", "abteilung_auswahl", "1")
                app.SetText("frm_serverset", "ini_page_kalender_X", "Jugend")
                app.Choose("frm_serverset", "abteilung_auswahl", "2")
                app.Choose("frm_serverset", "abteilung_auswahl", "1")
                ' ini_page_kalender_X holds the value of the chosen department, so "Jugend"
                ' entered for department 1 comes back when 1 is chosen again.
                Assert.Equal("Jugend", app.Text("frm_serverset", "ini_page_kalender_X"))
                app.Click("frm_serverset", "Button1")
                Assert.StartsWith("Einstellungen übertragen!", app.Box())
                ' Only changed keys are written: three lines are replaced where they stand, and
                ' page_kalender_1, which was not in the file, is added at the end with a CRLF.
                Assert.Equal(before.Replace("page_title=Musterseite", "page_title=Neuer Titel").Replace("page_gb_psw=gast123", "page_gb_psw=geheim2").Replace("page_autocontent_news=5", "page_autocontent_news=7") & "page_kalender_1=Jugend" & vbCrLf, File.ReadAllText(Ini))
                ' The new guestbook password is also saved as awk_gbpsw in max's account line.
                Assert.Contains("awk_id=1;awk_user=max;awk_realname=Max Muster;awk_psw=geheim;awk_domain=localhost;awk_gbpsw=geheim2;", File.ReadAllText(Path.Combine(Program.Work, "portal", "accounts.txt")))
                app.Act(Sub() app.Form("frm_serverset").Close())
                Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
                app.Click("frm_select", "Button7")
                Program.WaitFor(Function() app.Form("frm_serverset") IsNot Nothing)
                ' Opening the form again loads the saved title.
                Assert.Equal("Neuer Titel", app.Text("frm_serverset", "ini_page_title"))
            End Using
        Finally
            File.WriteAllText(Ini, before)
        End Try
    End Sub

    <Fact>
    Public Sub AsksBeforeClosingWithUnsavedChanges()
        Using app As New Program()
            app.Open("Button7", "frm_serverset")
            app.SetText("frm_serverset", "ini_page_name", "Anders")
            app.Act(Sub() app.Form("frm_serverset").Close())
            ' Closing with an unsaved edit asks first; answering No keeps the form open.
            Assert.StartsWith("Nicht gespeichert!", app.Box(DialogResult.No))
            app.Idle()
            Assert.NotNull(app.Form("frm_serverset"))
            app.Act(Sub() app.Form("frm_serverset").Close())
            ' Answering Yes closes the form without saving, and the selection screen stays.
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.Null(app.Form("frm_serverset"))
            Assert.NotNull(app.Form("frm_select"))
        End Using
    End Sub

    <Fact>
    Public Sub ServerButtonsReportTheStandInsAnswers()
        Directory.CreateDirectory(Path.Combine(Program.Site, "thumbs"))
        ' A file is placed in the site's thumbs folder before the server buttons are used.
        File.WriteAllText(Path.Combine(Program.Site, "thumbs", "alt.jpg"), "x")
        Using app As New Program()
            app.Open("Button7", "frm_serverset")
            app.Click("frm_serverset", "Button2")
            ' Button2 fills Label20 with the used space out of a 50 MB limit, for example "Auf den
            ' Server sind bereits 1.5MB von 50MB belegt."
            Assert.Matches("^Auf den Server sind bereits [0-9.]+MB von 50MB belegt\.$", app.Text("frm_serverset", "Label20"))
            app.Click("frm_serverset", "Button3")
            app.Box(DialogResult.Yes)
            Assert.StartsWith("Vorgang erfolgreich!", app.Box())
            app.Click("frm_serverset", "Button4")
            app.Box(DialogResult.Yes)
            ' Button3 and Button4 each ask first; after Yes, Button3 reports success and Button4
            ' reports failure.
            Assert.StartsWith("Vorgang nicht erfolgreich!", app.Box())
            ' Button5 must still be enabled after Button4 has failed.
            Assert.True(app.Read(Function() CType(app.Ctl("frm_serverset", "Button5"), Control).Enabled))
            app.Click("frm_serverset", "Button5")
            Assert.StartsWith("Vorgang erfolgreich!", app.Box())
            ' Button5 writes gallery menu entries as name|address lines, here for the album
            ' "urlaub".
            Assert.Contains("urlaub|index.php?s=gallery&album=urlaub", File.ReadAllText(Path.Combine(Program.Site, "menu", "gallery.dst")))
        End Using
    End Sub

    <Fact>
    Public Sub SiteWithoutSettingsReturnsToTheSelectionScreen()
        ' The settings file is renamed so the site has none.
        File.Move(Ini, Ini & ".weg")
        Try
            Using app As New Program()
                app.Open("Button7", "frm_serverset")
                Assert.StartsWith("Keine INI empfangen!", app.Box())
                ' Without settings, the form closes on its own and the selection screen comes
                ' back.
                Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing AndAlso app.Form("frm_serverset") Is Nothing)
            End Using
        Finally
            File.Move(Ini & ".weg", Ini)
        End Try
    End Sub
End Class

Public Class KalenderTests
    <Fact>
    Public Sub OpensTheSitesCalendarAndReturns()
        Using app As New Program()
            app.Open("Button8", "frm_kalender")
            ' The calendar page is fetched straight from the site to show that it answers under
            ' mode=kalender.
            Assert.Contains("<h1>Termine</h1>", OpenURL("http://localhost/awk/awk.php?mode=kalender"))
            app.Act(Sub() app.Form("frm_kalender").Close())
            ' Closing the calendar form brings the selection screen back.
            Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
        End Using
    End Sub
End Class
