Imports Automatik_Webpage_Konfig

Public Class InhalteTests
    ''' <summary>
    ''' This folder holds the site's pages, each page's title file (the page name plus .txt) and, in
    ''' subfolder b, uploaded images and documents.
    ''' </summary>
    Private Shared ReadOnly Content As String = Path.Combine(Program.Site, "content")

    ''' <summary>
    ''' Logs in as the sample account and opens the content form through Button5 on the selection
    ''' screen.
    ''' </summary>
    Private Shared Sub OpenInhalte(ByVal app As Program)
        app.Open("Button5", "frm_inhalte")
    End Sub

    <Fact>
    Public Sub LoadFillsPagesFilesAndMenu()
        Using app As New Program()
            OpenInhalte(app)
            Assert.Contains("start.html", app.Items("frm_inhalte", "ComboBox1"))
            Assert.Contains("preise.pdf", app.Items("frm_inhalte", "ListImg"))
            ' The first-level menu combo lists the menu file's entries in order and ends with the
            ' item for adding a new entry.
            Assert.Equal({"Start", "Kontakt"}, app.Items("frm_inhalte", "ComboMenu_1").Take(2))
            Assert.Equal("Neuer Menüpunkt", app.Items("frm_inhalte", "ComboMenu_1").Last())
        End Using
    End Sub

    <Fact>
    Public Sub ChangesAPageTitle()
        Using app As New Program()
            OpenInhalte(app)
            app.Choose("frm_inhalte", "ComboBox1", "start.html")
            ' Choosing a page loads its title from the matching .txt file into TextBox2.
            Assert.Equal("Startseite", app.Text("frm_inhalte", "TextBox2"))
            app.SetText("frm_inhalte", "TextBox2", "Willkommen")
            app.Click("frm_inhalte", "Button6")
            Assert.StartsWith("Geändert!", app.Box())
            ' Button6 stores the title as the whole content of start.html.txt, with no line break
            ' added.
            Assert.Equal("Willkommen", File.ReadAllText(Path.Combine(Content, "start.html.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub UploadsAndDeletesAPage()
        ' This local page sits in the temp folder; after the upload, the program is expected to
        ' keep a .bak copy beside it.
        Dim local As String = Path.Combine(Path.GetTempPath(), "angebot.html")
        File.WriteAllText(local, "<p>Angebot</p>")
        Using app As New Program()
            OpenInhalte(app)
            app.Click("frm_inhalte", "Button3")
            app.PickFiles(local)
            ' The upload shows two boxes in a row: the first is answered unread and the second
            ' must report success.
            app.Box()
            Assert.StartsWith("Hochladen erfolgreich!", app.Box())
            app.Idle()
            Assert.Equal("<p>Angebot</p>", File.ReadAllText(Path.Combine(Content, "angebot.html")))
            Assert.True(File.Exists(local & ".bak"))
            Assert.Contains("angebot.html", app.Items("frm_inhalte", "ComboBox1"))

            ' The title file is written by hand so the delete can be shown to remove it together
            ' with the page.
            File.WriteAllText(Path.Combine(Content, "angebot.html.txt"), "Angebot")
            app.Choose("frm_inhalte", "ComboBox1", "angebot.html")
            app.Click("frm_inhalte", "Button4")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.False(File.Exists(Path.Combine(Content, "angebot.html")))
            Assert.False(File.Exists(Path.Combine(Content, "angebot.html.txt")))
            Assert.DoesNotContain("angebot.html", app.Items("frm_inhalte", "ComboBox1"))
        End Using
    End Sub

    <Fact>
    Public Sub EditsAPageInTheEditorAndUploadsTheSavedCopy()
        Using app As New Program()
            OpenInhalte(app)
            ' With CheckBox1 on, Button7 opens the page for editing, and a copy of the page
            ' appears under data/sites/localhost next to the program's assembly.
            app.Act(Sub() CType(app.Ctl("frm_inhalte", "CheckBox1"), CheckBox).Checked = True)
            app.Choose("frm_inhalte", "ComboBox1", "start.html")
            app.Click("frm_inhalte", "Button7")
            Dim copy As String = Path.Combine(Path.GetDirectoryName(GetType(frm_login).Assembly.Location), "data", "sites", "localhost", "start.html")
            Assert.Equal(File.ReadAllText(Path.Combine(Content, "start.html")), File.ReadAllText(copy))
            File.WriteAllText(copy, "<p>bearbeitet</p>")
            ' Moving the write time a minute ahead makes the edit count as newer than the
            ' downloaded copy; the test then waits for the program to upload it on its own and
            ' leave a .bak beside it.
            File.SetLastWriteTime(copy, Date.Now.AddMinutes(1))
            Program.WaitFor(Function() File.ReadAllText(Path.Combine(Content, "start.html")) = "<p>bearbeitet</p>")
            Program.WaitFor(Function() File.Exists(copy & ".bak"))

            ' Button12, after confirmation, removes the local working copy while the .bak from the
            ' earlier upload stays.
            File.WriteAllText(copy, "lokal")
            app.Click("frm_inhalte", "Button12")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.False(File.Exists(copy))
            Assert.True(File.Exists(copy & ".bak"))
        End Using
    End Sub

    <Fact>
    Public Sub UploadsReplacesAndDeletesFiles()
        ' A 1000 by 500 JPEG whose name has a space; it is expected to be stored 300 pixels wide,
        ' under a name with underscores and a numeric suffix.
        Dim photo As String = Path.Combine(Path.GetTempPath(), "Rote Sonne.jpg")
        Using bmp As New Bitmap(1000, 500)
            bmp.Save(photo, Imaging.ImageFormat.Jpeg)
        End Using
        Dim doc As String = Path.Combine(Path.GetTempPath(), "Preisliste 2027.pdf")
        File.WriteAllText(doc, "%PDF plan")
        ' The files already in b are noted so each later upload can be found as the extra file.
        Dim before() As String = Directory.GetFiles(Path.Combine(Content, "b"))
        Using app As New Program()
            OpenInhalte(app)
            ' ComboBox4 chooses the upload kind, and this entry scales images to a width of 300
            ' pixels.
            app.Choose("frm_inhalte", "ComboBox4", "- Bild: 300 Pixel")
            app.Click("frm_inhalte", "Button1")
            app.PickFiles(photo)
            app.Idle()
            ' Single fails the test if the upload left no new file or more than one.
            Dim picture As String = Directory.GetFiles(Path.Combine(Content, "b")).Except(before).Single()
            Assert.Matches("^Rote_Sonne_[0-9]+\.jpg$", Path.GetFileName(picture))
            Assert.Contains(Path.GetFileName(picture), app.Items("frm_inhalte", "ListImg"))
            Using uploaded As Image = Image.FromFile(picture)
                Assert.Equal(300, uploaded.Width)
                ' The stored file must still be a JPEG, which is checked through the RawFormat
                ' GUID.
                Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, uploaded.RawFormat.Guid)
            End Using

            ' A thin strip has no height left at 300 pixels: the error is shown and the form stays usable.
            Dim strip As String = Path.Combine(Path.GetTempPath(), "Linie.jpg")
            ' Scaled proportionally, as CreateThumb takes 1000 by 500 to 300 by 150, the 2-pixel
            ' height shrinks to 2 * 300 / 1200 = 0.5 pixel.
            Using bmp As New Bitmap(1200, 2)
                bmp.Save(strip, Imaging.ImageFormat.Jpeg)
            End Using
            app.Click("frm_inhalte", "Button1")
            app.PickFiles(strip)
            Assert.EndsWith(": Das ausgewählte Bild enthält ein Fehler!", app.Box())
            app.Idle()
            ' The form must be enabled again after the failed upload; this is read on the
            ' program's thread.
            Assert.True(app.Read(Function() app.Form("frm_inhalte").Enabled))

            ' With the PDF kind, the file is stored unchanged under the same name pattern.
            app.Choose("frm_inhalte", "ComboBox4", "- Dokument: PDF-Datei")
            app.Click("frm_inhalte", "Button1")
            app.PickFiles(doc)
            app.Idle()
            ' Both the earlier picture and the document are now new in b, so the document is
            ' picked by its .pdf ending.
            Dim uploaded_doc As String = Directory.GetFiles(Path.Combine(Content, "b")).Except(before).Single(Function(f) f.EndsWith(".pdf"))
            Assert.Matches("^Preisliste_2027_[0-9]+\.pdf$", Path.GetFileName(uploaded_doc))
            Assert.Contains(Path.GetFileName(uploaded_doc), app.Items("frm_inhalte", "ListImg"))

            ' ButtonErsetzen overwrites the chosen file's content in place and keeps its generated
            ' name.
            File.WriteAllText(doc, "%PDF neu")
            app.Choose("frm_inhalte", "ListImg", Path.GetFileName(uploaded_doc))
            app.Click("frm_inhalte", "ButtonErsetzen")
            app.PickFiles(doc)
            app.Idle()
            Assert.Equal("%PDF neu", File.ReadAllText(uploaded_doc))

            app.Choose("frm_inhalte", "ListImg", Path.GetFileName(uploaded_doc))
            app.Click("frm_inhalte", "Button2")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.False(File.Exists(uploaded_doc))
        End Using
    End Sub

    <Fact>
    Public Sub EditsAddsMovesAndDeletesMenuEntries()
        ' Menu files hold one label|target per line; menu.dat is the first level, and start.dst
        ' holds the second level shown under the Start entry.
        Dim menu As String = Path.Combine(Program.Site, "menu")
        File.WriteAllText(Path.Combine(menu, "menu.dat"), "Start|start" & vbCrLf & "Kontakt|kontakt" & vbCrLf)
        File.WriteAllText(Path.Combine(menu, "start.dst"), "Team|team" & vbCrLf)
        Using app As New Program()
            OpenInhalte(app)
            ' Choosing the new-entry item and saving with Button5 appends the label from TextBox3
            ' and the target from TextBox4 as a new line.
            app.Choose("frm_inhalte", "ComboMenu_1", "Neuer Menüpunkt")
            app.SetText("frm_inhalte", "TextBox3", "Preise")
            app.SetText("frm_inhalte", "TextBox4", "preise")
            app.Click("frm_inhalte", "Button5")
            Assert.Equal("Start|start" & vbCrLf & "Kontakt|kontakt" & vbCrLf & "Preise|preise" & vbCrLf, File.ReadAllText(Path.Combine(menu, "menu.dat")))

            app.Choose("frm_inhalte", "ComboMenu_1", "Preise")
            ' Moving Preise up places it above Kontakt, and Button5 then writes the new order to
            ' the file.
            app.Click("frm_inhalte", "Button_Menu1_up")
            app.Click("frm_inhalte", "Button5")
            Assert.Equal("Start|start" & vbCrLf & "Preise|preise" & vbCrLf & "Kontakt|kontakt" & vbCrLf, File.ReadAllText(Path.Combine(menu, "menu.dat")))
            app.Choose("frm_inhalte", "ComboMenu_1", "Preise")
            ' Button10 deletes the chosen first-level entry after confirmation, which leaves the
            ' two original lines.
            app.Click("frm_inhalte", "Button10")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.Equal("Start|start" & vbCrLf & "Kontakt|kontakt" & vbCrLf, File.ReadAllText(Path.Combine(menu, "menu.dat")))

            app.Choose("frm_inhalte", "ComboMenu_1", "Start")
            ' Choosing Start loads its second level from start.dst into ComboMenu_2.
            Assert.Contains("Team", app.Items("frm_inhalte", "ComboMenu_2"))
            app.Choose("frm_inhalte", "ComboMenu_2", "Neuer Menüpunkt")
            app.SetText("frm_inhalte", "TextBox5", "Jobs")
            app.SetText("frm_inhalte", "TextBox6", "jobs")
            ' Button9 and Button_Menu2_up do for the second level what Button5 and Button_Menu1_up
            ' do for the first, so Jobs ends up above Team.
            app.Click("frm_inhalte", "Button9")
            app.Choose("frm_inhalte", "ComboMenu_2", "Jobs")
            app.Click("frm_inhalte", "Button_Menu2_up")
            app.Click("frm_inhalte", "Button9")
            Assert.Equal("Jobs|jobs" & vbCrLf & "Team|team" & vbCrLf, File.ReadAllText(Path.Combine(menu, "start.dst")))
            app.Choose("frm_inhalte", "ComboMenu_2", "Team")
            ' Editing an existing entry's label keeps its target, so Team becomes Unser Team|team.
            app.SetText("frm_inhalte", "TextBox5", "Unser Team")
            app.Click("frm_inhalte", "Button9")
            app.Choose("frm_inhalte", "ComboMenu_2", "Jobs")
            ' Button11 deletes the chosen second-level entry after confirmation.
            app.Click("frm_inhalte", "Button11")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.Equal("Unser Team|team" & vbCrLf, File.ReadAllText(Path.Combine(menu, "start.dst")))
        End Using
    End Sub

    <Fact>
    Public Sub RefusedUploadShowsTheServersAnswer()
        Dim ini As String = Path.Combine(Program.Site, "settings.ini")
        Dim settings As String = File.ReadAllText(ini)
        Using app As New Program()
            OpenInhalte(app)
            app.Choose("frm_inhalte", "ComboBox1", "start.html")
            app.SetText("frm_inhalte", "TextBox2", "Neu")
            ' The limit drops to 0 only after the form has loaded, so only the save meets the full
            ' server; the Finally puts settings.ini back even if the assertion fails, since other
            ' tests read it.
            File.WriteAllText(ini, settings.Replace("server_maxsize=50", "server_maxsize=0"))
            Try
                app.Click("frm_inhalte", "Button6")
                Assert.EndsWith(": Speicherplatz voll! Es sind nur 0MB erlaubt.", app.Box())
            Finally
                File.WriteAllText(ini, settings)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SnippetsFollowTheFilesExtension()
        ' This file's extension has no snippet in the program, and it is placed in b before the
        ' form loads.
        File.WriteAllText(Path.Combine(Content, "b", "notiz.xyz"), "x")
        Using app As New Program()
            OpenInhalte(app)
            app.Choose("frm_inhalte", "ListImg", "preise.pdf")
            ' For a PDF, the snippet window opens with the PDF embedding group and its default
            ' link text.
            app.Click("frm_inhalte", "ButtonBausteine")
            Program.WaitFor(Function() app.Form("frm_bausteine") IsNot Nothing)
            Assert.Equal("PDF-Datei einbetten", app.Text("frm_bausteine", "GroupBox1"))
            Assert.Equal("PDF anzeigen", app.Text("frm_bausteine", "TextBox1"))
            ' The snippet window is closed on the program's thread before the next file is tried.
            app.Act(Sub() app.Form("frm_bausteine").Close())
            app.Idle()

            app.Choose("frm_inhalte", "ListImg", "notiz.xyz")
            app.Click("frm_inhalte", "ButtonBausteine")
            Assert.EndsWith(": Für diese Datei ist kein Baustein festgelegt!", app.Box())
            app.Idle()

            app.Choose("frm_inhalte", "ListImg", "bild.jpg")
            app.Click("frm_inhalte", "ButtonBausteine")
            Program.WaitFor(Function() app.Form("frm_bausteine") IsNot Nothing)
            ' With CheckImage on and a width of 50, Button2 makes a 50-pixel thumbnail named 50_
            ' plus the image name under thumbs; its URL lands in the private field
            ' finish_thumbimage, which is read by reflection and polled until set.
            app.Act(Sub() CType(app.Ctl("frm_bausteine", "CheckImage"), CheckBox).Checked = True)
            app.Act(Sub() CType(app.Ctl("frm_bausteine", "ComboBox1"), ComboBox).Text = "50")
            app.Click("frm_bausteine", "Button2")
            Dim thumbnail = GetType(frm_bausteine).GetField("finish_thumbimage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Program.WaitFor(Function() app.Read(Function() thumbnail.GetValue(app.Form("frm_bausteine"))) IsNot Nothing)
            Assert.Equal("http://localhost/awk/thumbs/50_bild.jpg", app.Read(Function() thumbnail.GetValue(app.Form("frm_bausteine"))))
            Using thumb As Image = Image.FromFile(Path.Combine(Program.Site, "thumbs", "50_bild.jpg"))
                Assert.Equal(50, thumb.Width)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub HelperRulesHold()
        ' These ini helpers work on text: a stored -- stands for =, so x--y reads back as x=y, and
        ' a missing key reads as an empty string.
        Dim ini As String = "a=1" & vbNewLine & "b=x--y" & vbNewLine
        Assert.Equal("x=y", read_ini(ini, "b"))
        Assert.Equal("", read_ini(ini, "c"))
        ' write_ini replaces an existing key's line in place, appends an unknown key at the end
        ' and writes = in a value as --.
        Assert.Equal("a=2" & vbNewLine & "b=x--y" & vbNewLine, write_ini(ini, "a", "2"))
        Assert.Equal(ini & "c=p--q" & vbNewLine, write_ini(ini, "c", "p=q"))
        ' Keys match as a whole, so the line ba=1 is left alone and the empty a= line takes the
        ' new value.
        Assert.Equal("ba=1" & vbNewLine & "a=3" & vbNewLine, write_ini("ba=1" & vbNewLine & "a=" & vbNewLine, "a", "3"))
        ' CreateThumb keeps the aspect ratio: 1000 by 500 scaled to width 300 gives a height of
        ' 500 * 300 / 1000 = 150.
        Using thumb As Image = CreateThumb(New Bitmap(1000, 500), 300)
            Assert.Equal(New Size(300, 150), thumb.Size)
        End Using
        Using box As New ComboBox()
            box.Items.AddRange({"x", "y"})
            ' Moving down with no item selected leaves the order unchanged.
            lb_MoveDown(box)
            Assert.Equal({"x", "y"}, box.Items.Cast(Of String)())
        End Using
        ' explode_end returns the part after the last separator, and explode_vorend returns
        ' everything before it.
        Assert.Equal("pdf", explode_end(".", "a.b.pdf"))
        Assert.Equal("a.b", explode_vorend(".", "a.b.pdf"))
        ' In this example, ü and ß become ue and ss, the ampersand with its spaces becomes __u__,
        ' and the trailing !? leaves one underscore.
        Assert.Equal("Gruesse__u__Kuesse_", ReplaceForWeb("Grüße & Küsse!?"))
        ' Encrypting and then decrypting keeps the umlaut and the equals sign.
        Assert.Equal("Pässwort=1", DeCrypt_psw(EnCrypt_psw("Pässwort=1")))
        ' PathInFolder is private, so it is called by reflection: a plain file name stays inside
        ' the folder, while a name that climbs out with .. is rejected.
        Dim pathInFolder = GetType(frm_inhalte).GetMethod("PathInFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using form As New frm_inhalte()
            Assert.True(pathInFolder.Invoke(form, {Path.GetTempPath() & "data", "x.txt"}))
            Assert.False(pathInFolder.Invoke(form, {Path.GetTempPath() & "data", "..\x.txt"}))
        End Using
    End Sub
End Class
