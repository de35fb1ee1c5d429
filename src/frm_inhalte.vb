''' <summary>
''' Edits a website's content through HTTP requests to a server script, POST uploads and FTP
''' deletes, and keeps page, file and menu lists in step with the server. Loading fetches three
''' line-based lists: pages into ComboBox1, uploaded files into ListImg, and top menu entries into
''' the ComboMenu_1/ComboMenu_1a pair. Most upload and save handlers call the load routine again
''' afterwards so the lists show the server's new state. Menu data lives in parallel combo pairs
''' whose indexes must stay aligned, and the visible combo of each pair has two extra trailing
''' entries for a separator and "Neuer Menüpunkt". Pages open in an external editor, and
''' Timer_checkfile then watches the local copy and uploads it when its write time moves forward.
''' </summary>
Public Class frm_inhalte

    ''' <summary>
    ''' Closing by any route shows frm_select again. When the load routine closes the form after a
    ''' failed request, frm_select.Show runs both there and here.
    ''' </summary>
    Private Sub frm_inhalte_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_select.Show()
    End Sub

    ''' <summary>
    ''' Also serves as the refresh routine: other handlers call it directly with dummy arguments,
    ''' which it never reads, and each list is cleared before it is refilled. The three requests run
    ''' in a fixed order, and the first two failures leave with Exit Sub so no further request runs
    ''' against a closing form.
    ''' </summary>
    Private Sub frm_inhalte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frm_login.Icon
        Dim content As String

        Try
            ' Any exception from OpenURL becomes an empty string, so a failed request and an empty
            ' reply take the same error branch.
            content = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=content")
        Catch ex As Exception
            content = ""
        End Try
        ' Filled before the page list is checked, so the size label is set even when the form then
        ' closes. Upload handlers refresh it again with True after their reload.
        Label11.Text = ReadServerSize(False)
        If content <> "" Then
            ' The reply is split on carriage return alone, and every piece goes through
            ' ReplaceBreaks before URL decoding, so stray line-feed characters left by the split
            ' don't end up in item text.
            Dim get_lines() As String = content.Split(vbCr)
            ComboBox1.Items.Clear()
            For l As Long = 0 To get_lines.Length - 1
                ' Pieces of three characters or fewer are skipped. For example, a reply "a.html"
                ' CR LF splits into "a.html" and a lone LF of length 1, and only the first becomes
                ' an item.
                If Len(get_lines(l)) > 3 Then
                    ComboBox1.Items.Add(UrlDecode(ReplaceBreaks(get_lines(l))))
                End If
            Next l
            ' These two entries are not pages. Because neither contains ".html", selecting them
            ' puts ComboBox1_SelectedIndexChanged into its "create a new page" state.
            ComboBox1.Items.Add("- - - - - - - - -")
            ComboBox1.Items.Add("Neue HTML")
        Else
            ' frm_select is shown before the close so the user is returned to the selection form.
            ' Exit Sub keeps the next two requests from running.
            MsgBox("Fehler beim Verbinden!" & vbNewLine & "Probieren Sie diesen Vorgang nochmal." & vbNewLine & vbNewLine & "Sollte es nicht gehen: Beim Administrator melden!", MsgBoxStyle.Exclamation, "Login fehlgeschlagen!")
            frm_select.Show()
            Me.Close()
            Exit Sub
        End If

        Try
            ' Lists the names of uploaded files. The ListImg handlers later join these names to
            ' /content/b/ to build links, delete paths and replace targets.
            content = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=content_imgs")
        Catch ex As Exception
            content = ""
        End Try
        If content <> "" Then
            Dim get_lines() As String = content.Split(vbCr)
            ListImg.Items.Clear()
            For l As Long = 0 To get_lines.Length - 1
                If Len(get_lines(l)) > 3 Then
                    ListImg.Items.Add(UrlDecode(ReplaceBreaks(get_lines(l))))
                End If
            Next
        Else
            MsgBox("Fehler beim Verbinden!" & vbNewLine & "Probieren Sie diesen Vorgang nochmal." & vbNewLine & vbNewLine & "Sollte es nicht gehen: Beim Administrator melden!", MsgBoxStyle.Exclamation, "Login fehlgeschlagen!")
            frm_select.Show()
            Me.Close()
            Exit Sub
        End If

        Try
            ' Each menu line has the form "title|target". The title goes into ComboMenu_1 and the
            ' target into ComboMenu_1a at the same index, so the index of one always finds the
            ' other.
            content = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=menu")
        Catch ex As Exception
            content = ""
        End Try
        If content <> "" Then
            Dim get_lines() As String = content.Split(vbCr)
            ComboMenu_1.Items.Clear()
            ' The submenu pair is emptied as well, because its contents belong to whichever top
            ' entry was selected before the reload.
            ComboMenu_1a.Items.Clear()
            ComboMenu_2.Items.Clear()
            ComboMenu_2a.Items.Clear()
            For l As Long = 0 To get_lines.Length - 1
                If Len(get_lines(l)) > 3 Then
                    Dim linecontent As String
                    Dim linecontent_ar As Array
                    linecontent = ReplaceBreaks(get_lines(l))
                    ' A line without "|" is skipped in both combos, which keeps the pair aligned.
                    ' With "Home|start", ComboMenu_1 gets "Home" and ComboMenu_1a gets "start".
                    ' Any fields after the second are ignored.
                    If InStr(linecontent, "|") > 0 Then
                        linecontent_ar = linecontent.Split("|")
                        ComboMenu_1a.Items.Add(UrlDecode(linecontent_ar(1)))
                        ComboMenu_1.Items.Add(UrlDecode(linecontent_ar(0)))
                    End If
                End If
            Next l
            ' Only the visible combo gets the two trailing entries, so ComboMenu_1 always has two
            ' more items than ComboMenu_1a. "SelectedIndex < ComboMenu_1a.Items.Count" therefore
            ' means an existing entry, and Button5_Click stops its loop at Count - 3.
            ComboMenu_1.Items.Add("- - - - - - - - -")
            ComboMenu_1.Items.Add("Neuer Menüpunkt")
        Else
            MsgBox("Fehler bseim Verbinden!" & vbNewLine & "Probieren Sie diesen Vorgang nochmal." & vbNewLine & vbNewLine & "Sollte es nicht gehen: Beim Administrator melden!", MsgBoxStyle.Exclamation, "Login fehlgeschlagen!")
            frm_select.Show()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A name containing ".html" counts as an existing server page, and its title text is read from
    ''' content/&lt;name&gt;.txt. For example, "about.html" reads content/about.html.txt into
    ''' TextBox2. Any other text, such as the two trailing entries, sets up page creation instead
    ''' and disables deletion.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If InStr(ComboBox1.Text, ".html") > 0 Then ' Eine HTML Seite des Servers wurde ausgewählt
            Dim content As String
            Try
                content = OpenURL("http://" & user_domain & user_domainpath & "/content/" & ComboBox1.Text & ".txt")
            Catch ex As Exception
                content = ""
            End Try
            Button4.Enabled = True
            Button7.Text = "HTML bearbeiten"
            TextBox2.Text = content
        Else
            Button4.Enabled = False
            Button7.Text = "HTML erstellen"
        End If
        ' Setting TextBox2.Text above raises TextBox2_TextChanged, which enables Button6.
        ' Disabling it here afterwards keeps a freshly loaded title from counting as an unsaved
        ' edit.
        Button6.Enabled = False
        Button7.Enabled = True
        Button8.Enabled = True
    End Sub

    ''' <summary>
    ''' Uploads a locally edited page chosen from the per-domain site folder. mkdir_r creates that
    ''' folder first so it can serve as the dialog's start directory. With Multiselect off, the loop
    ''' runs at most once.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "HTML Dateien (*.html)|*.html"
        dialog.Title = "Wähle deine Seite aus"
        Dim mypath As String = AppPath & "\data\sites\" & user_domain
        mkdir_r(mypath)
        dialog.InitialDirectory = mypath
        dialog.FileName = ComboBox1.Text
        dialog.Multiselect = False
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each dateiname As String In dialog.FileNames
                ' Only files whose explode_end result is "html" are sent. The server path is
                ' content/, then the file name passed through explode_vorend, then ".html" added
                ' again.
                If explode_end(".", dateiname) = "html" Then
                    Dim dateiname_include As String = System.IO.Path.GetFileName(dateiname)
                    dateiname_include = explode_vorend(".", dateiname_include)
                    MsgBox(postupload_url)
                    Try
                        Dim worked As Boolean
                        ' After a successful upload the local file is renamed to ".bak". An older
                        ' ".bak" is deleted first because Rename raises an error when the target
                        ' already exists, and that error would reach the catch below as a server
                        ' error.
                        worked = POST_Upload(dateiname, postupload_url, "content/" & dateiname_include & ".html", False)
                        If worked = False Then
                            MsgBox(last_error)
                        End If
                        If worked = True Then
                            MsgBox("Deine Seite wurde hochgeladen!", MsgBoxStyle.Information, "Hochladen erfolgreich!")
                            If System.IO.File.Exists(dateiname & ".bak") Then
                                Kill(dateiname & ".bak")
                            End If
                            Rename(dateiname, dateiname & ".bak")
                        End If
                        ' The lists are reloaded whether or not the upload worked. The uploaded
                        ' page name is then put back into ComboBox1's text.
                        frm_inhalte_Load(sender, e)
                        ComboBox1.Text = dateiname_include & ".html"
                    Catch
                        MsgBox("Der Server hat ein Fehler zurückgegeben.. Versuchen Sie es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")
                    End Try
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves the page title. The text is written to data\&lt;page&gt;.txt, uploaded to
    ''' content/&lt;page&gt;.txt and then deleted locally. Both fields must be non-empty, or nothing
    ''' happens.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If TextBox2.Text <> "" And ComboBox1.Text <> "" Then
            Dim file_name As String = ComboBox1.Text
            file_name = ReplaceBreaks(file_name)
            ' Rejects page names that would resolve outside the data folder. For example, "..\x"
            ' makes the local path leave the folder and the save stops.
            If Not PathInFolder(AppPath & "\data", file_name & ".txt") Then
                MsgBox("Ungültiger Dateiname!", MsgBoxStyle.Critical, "Fehler!")
                Exit Sub
            End If
            Dim file_path As String = AppPath & "\data\" & file_name & ".txt"
            My.Computer.FileSystem.WriteAllText(file_path, TextBox2.Text, False, System.Text.Encoding.Default)
            Try
                Dim worked As Boolean
                worked = POST_Upload(file_path, postupload_url, "content/" & file_name & ".txt", False)
                If worked = False Then
                    MsgBox(last_error)
                End If
                Button6.Enabled = False
                ' The temporary file is deleted and Button6 disabled whether or not the upload
                ' succeeded. To try again, the user has to edit the text, which enables the button
                ' again.
                Kill(file_path)
                If worked = True Then
                    MsgBox("Der Titel wurde geändert!", MsgBoxStyle.Information, "Geändert!")
                End If
            Catch ex As Exception
                MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es noch einmal.", MsgBoxStyle.Critical, "FEHLER!")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected page on the server over FTP. DeCrypt_psw(ftp_psw) supplies the password
    ''' for each call. Local copies and ".bak" backups are left alone.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim msgB_res As Integer
        Dim file_name As String
        file_name = ComboBox1.Text
        file_name = ReplaceBreaks(file_name)
        If file_name <> "" Then
            msgB_res = MsgBox("Möchten Sie die Seite wirklich löschen?" & vbNewLine & "Wichtige Dokumente könnten verloren gehen! (Backups werden als *.bak gespeichert)", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Seite löschen")
            If msgB_res = MsgBoxResult.Yes Then
                ' Watching of the local copy of this page stops before the server page is removed.
                If Timer_checkfile.Tag = AppPath & "\data\sites\" & user_domain & "\" & file_name Then Timer_checkfile.Enabled = False
                Try
                    Dim worked As Boolean
                    ' The page is deleted first and its title file second. A failure on the title
                    ' file is ignored.
                    worked = FTP_Delete(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/content/" & file_name)
                    ' The combo item is removed only when FTP_Delete reports success, so on
                    ' failure the list still shows the page.
                    If worked = True Then ComboBox1.Items.RemoveAt(ComboBox1.SelectedIndex)
                Catch ex As Exception
                    MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es noch einmal.", MsgBoxStyle.Critical, "FEHLER!")
                End Try
                Try
                    FTP_Delete(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/content/" & file_name & ".txt")
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected page in an external editor. The steps run in order: stop the watcher,
    ''' find the editor, fetch the server copy, check the name, point the editor's last file
    ''' location at the site folder, write the local copy, launch the editor and start watching the
    ''' local file.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Timer_checkfile.Enabled = False
        If ComboBox1.Text <> "" Then

            ' Looks first for an installed copy under the ProgramFiles folder, then for a copy
            ' shipped in the application folder. The result decides later between launching the
            ' editor and falling back to the shell.
            Dim myNvu As String = Environment.GetEnvironmentVariable("ProgramFiles") & "\Nvu\nvu.exe"
            If Not System.IO.File.Exists(myNvu) Then myNvu = AppPath & "\Nvu\nvu.exe"
            ' The server copy is fetched before the name check and before the keep-or-replace
            ' question. It is only written to disk when open_content stays True.
            Dim content As String = OpenURL("http://" & user_domain & user_domainpath & "/content/" & ComboBox1.Text)
            Dim filepath As String = AppPath & "\data\sites\" & user_domain
            mkdir_r(filepath)
            ' Rejects names that resolve outside the site folder, such as "..\..\x.html", before
            ' anything is written there.
            If Not PathInFolder(filepath, ComboBox1.Text) Then
                MsgBox("Ungültiger Dateiname!", MsgBoxStyle.Critical, "Fehler!")
                Exit Sub
            End If

            ' Nvu Standartordner auswählen
            ' http://forums.xkcd.com/viewtopic.php?f=11&t=31828
            Dim use_own As Boolean = True
            ' Updates the editor's preferences so its file dialog opens in the site folder. Any
            ' failure here is swallowed, so the page still opens.
            If use_own Then
                Dim Pfad As String = ""
                Dim nvu_config As String
                Dim cur_profil As String = ""
                nvu_config = Environ("APPDATA") & "\Nvu\Profiles\"
                If DirExists(nvu_config) Then
                    ' Dir with a pattern starts an enumeration, and Dir() with no arguments
                    ' continues it, returning "" at the end. Pfad keeps the last entry returned,
                    ' so only that profile's prefs.js is edited.
                    cur_profil = Dir(nvu_config & "*", FileAttribute.Directory)
                    Do While cur_profil <> ""
                        If cur_profil <> "" Then Pfad = nvu_config & cur_profil
                        cur_profil = Dir()
                    Loop
                End If
                If Pfad <> "" Then
                    Try
                        If System.IO.File.Exists(Pfad & "\prefs.js") Then
                            Dim prefs_js As String = TXT_read(Pfad & "\prefs.js")
                            ' Backslashes are doubled because prefs.js holds JavaScript string
                            ' literals. C:\app\data is written as "C:\\app\\data". The key is
                            ' passed with its quotes so PrefFF matches the whole quoted name.
                            prefs_js = PrefFF("""editor.lastFileLocation.html""", """" & filepath.Replace("\", "\\") & """", prefs_js)
                            TXT_write(Pfad & "\prefs.js", prefs_js)
                        End If
                    Catch ex As Exception
                    End Try
                End If
            End If

            Dim open_content As Boolean = True
            ' Yes keeps the local copy with its unsaved edits. No overwrites it with the server
            ' content fetched above.
            If System.IO.File.Exists(filepath & "\" & ComboBox1.Text) Then
                ' The question is only asked when a local copy already exists. Without one, the
                ' server copy is always written.
                If MsgBox("Es existiert bereits eine HTML in Bearbeitung..!" & vbNewLine & vbNewLine & "Klicken Sie auf ,,Ja´´ um diese weiterhin zu bearbeiten." & vbNewLine & "Klicken Sie auf ,,Nein´´ um die aktuelle Datei aus der Webseite zu laden.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "HTML bearbeiten") = vbYes Then
                    open_content = False
                End If
            End If
            If open_content Then
                My.Computer.FileSystem.WriteAllText(filepath & "\" & ComboBox1.Text, content, False, System.Text.Encoding.Default)
            End If
            If System.IO.File.Exists(myNvu) Then
                ' In the "HTML erstellen" state the editor starts without a file argument.
                ' Otherwise the local path is passed in quotes, so spaces in the application path
                ' or the name stay one argument.
                If Button7.Text = "HTML erstellen" Then
                    Shell(myNvu, AppWinStyle.MinimizedFocus) ' Nvu öffnen
                Else
                    Shell(myNvu & " """ & filepath & "\" & ComboBox1.Text & """", AppWinStyle.MinimizedFocus)
                End If
                If System.IO.File.Exists(filepath & "\" & ComboBox1.Text) Then
                    ' Tag holds the full path being watched, and Button4_Click compares it before
                    ' deleting. last_filetime takes the write time right after the local copy is
                    ' written, so only later saves by the editor count as changes.
                    Timer_checkfile.Tag = filepath & "\" & ComboBox1.Text
                    last_filetime = GetTimestamp(System.IO.File.GetLastWriteTime(Timer_checkfile.Tag))
                    Timer_checkfile.Enabled = True
                End If
            Else
                ' Without the editor, an existing page opens with the shell's default handler for
                ' its extension. In that branch the file is not watched.
                If Button7.Text <> "HTML erstellen" Then
                    Process.Start(filepath & "\" & ComboBox1.Text)
                Else
                    MsgBox("Es wurde kein HTML-Editor gefunden!", MsgBoxStyle.Critical, "Fehler!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when folder combined with name resolves to a path inside folder, compared
    ''' without regard to case. With folder C:\app\data, "x.txt" passes. An empty name gives
    ''' C:\app\data without the trailing separator and fails. A rooted name such as C:\other\x.txt
    ''' replaces the folder in Path.Combine and fails. Any exception from resolving the path returns
    ''' False, which every caller treats as an invalid name.
    ''' </summary>
    Private Function PathInFolder(ByVal folder As String, ByVal name As String) As Boolean
        Try
            ' A trailing backslash is forced so that "C:\data" does not match "C:\data2\x".
            ' GetFullPath resolves ".." first. For example, "..\x.txt" inside C:\app\data becomes
            ' C:\app\x.txt and fails the check.
            ' Backslashes become the system's separator first, so the check also holds where it is "/".
            Dim sep As Char = System.IO.Path.DirectorySeparatorChar
            Dim basePath As String = System.IO.Path.GetFullPath(folder.Replace("\"c, sep)).TrimEnd(sep) & sep
            Dim fullPath As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(folder, name).Replace("\"c, sep))
            Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets one preference in prefs.js text. If suche is found, the text up to one character past
    ''' it is kept, ersetzen is inserted, and the rest resumes at the next ");". For example,
    ''' user_pref("k", "old"); with suche "k" in quotes becomes user_pref("k", then ersetzen, then
    ''' ");". If suche is not found, a new user_pref line is appended.
    ''' </summary>
    Private Function PrefFF(ByVal suche As String, ByVal ersetzen As String, ByVal FF_Pfref_str As String)
        Dim suche_len As Integer = Len(suche)

        Dim pos1 As Integer
        pos1 = InStr(1, FF_Pfref_str, suche)
        If pos1 <> 0 Then
            Dim str1 As String
            str1 = Mid$(FF_Pfref_str, 1, pos1 + suche_len)
            Dim pos2 As Integer
            Dim str2 As String = Mid$(FF_Pfref_str, pos1 + suche_len, Len(FF_Pfref_str))
            pos2 = InStr(1, str2, ");")
            Dim str3 As String
            str3 = Mid$(FF_Pfref_str, pos2 + pos1 + suche_len - 1, Len(FF_Pfref_str))
            Return str1 & ersetzen & str3
        Else
            FF_Pfref_str = FF_Pfref_str & vbNewLine & "user_pref(" & suche & ", " & ersetzen & ");"
            Return FF_Pfref_str
        End If
    End Function

    ''' <summary>
    ''' Opens the public view of the page in the browser. "/awk" is removed from the domain path and
    ''' ".html" from the page name, so path /site/awk and page about.html give
    ''' .../site/index.php?s=about.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ComboBox1.Text <> "" Then
            Process.Start("http://" & user_domain & user_domainpath.Replace("/awk", "") & "/index.php?s=" & ComboBox1.Text.Replace(".html", ""))
        End If
    End Sub

    Dim LoadImage As Image = Nothing
    Dim current_image As String = ""
    ''' <summary>
    ''' Holds the watched file's write timestamp as last accepted. Button7_Click sets it, and
    ''' Timer_checkfile_Tick compares against it and moves it forward when the user declines an
    ''' upload.
    ''' </summary>
    Dim last_filetime As Integer

    ''' <summary>
    ''' Prepares and uploads one image. It opens the file, scales it to the size chosen in ComboBox4
    ''' when one is chosen, saves a quality-90 JPEG under a timestamped name in the data folder,
    ''' uploads it to content/b, deletes the temporary file and reloads the lists. The form is
    ''' disabled while this runs. Any exception, including a file that can't be decoded as an image,
    ''' re-enables it and shows one message.
    ''' </summary>
    Private Sub checkImage(ByVal image_name As String)
        Try
            If image_name <> String.Empty Then
                LoadImage = Image.FromFile(image_name)
            End If
            If LoadImage IsNot Nothing Then

                Me.Enabled = False

                ' Bild laden
                Dim image_fromFile As System.Drawing.Image
                Dim filename As String = ReplaceForWeb(explode_vorend(".", System.IO.Path.GetFileName(GetTimestamp(Date.Now) & image_name)))

                image_fromFile = System.Drawing.Image.FromFile(image_name)
                mkdir_r(AppPath & "\data")
                Dim PicFile As String = AppPath & "\data\" & filename & "_" & GetTimestamp(Date.Now) & ".jpg"

                Dim new_size As Integer = 0
                ' The first matching substring wins, in the order 1024, 800, 2048, 300, 600. A
                ' text containing "800" gives 800. A text with none of them gives 0, and the image
                ' keeps its original size.
                If InStr(ComboBox4.Text, "1024") > 0 Then
                    new_size = 1024
                ElseIf (InStr(ComboBox4.Text, "800") > 0) Then
                    new_size = 800
                ElseIf (InStr(ComboBox4.Text, "2048") > 0) Then
                    new_size = 2048
                ElseIf (InStr(ComboBox4.Text, "300") > 0) Then
                    new_size = 300
                ElseIf (InStr(ComboBox4.Text, "600") > 0) Then
                    new_size = 600
                Else
                    new_size = 0
                End If
                If new_size <> 0 Then
                    ' The Using block disposes the original once CreateNewSize has returned the
                    ' scaled copy. image_fromFile then refers to that copy, which is disposed
                    ' after saving.
                    Using original As System.Drawing.Image = image_fromFile
                        image_fromFile = CreateNewSize(original, new_size)
                    End Using
                End If

                ' JPG speichern
                Dim JpgEncoder() As System.Drawing.Imaging.ImageCodecInfo = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders
                Dim myEncoderParameters As New System.Drawing.Imaging.EncoderParameters(1)
                ' JPEG-Bildqualität
                myEncoderParameters.Param(0) = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, 90L)
                ' GetImageEncoders is indexed by position. Index 1 is used as the JPEG encoder,
                ' which matches the order of GDI+'s built-in codecs (BMP, JPEG, GIF, TIFF, PNG).
                ' Saved through a FileStream, which takes the backslash path on every system.
                Using PicStream As New IO.FileStream(PicFile, IO.FileMode.Create)
                    image_fromFile.Save(PicStream, JpgEncoder(1), myEncoderParameters)
                End Using
                image_fromFile.Dispose()
                ' Image.FromFile keeps the source file locked until the image is disposed, so
                ' disposing here releases the user's original file.
                LoadImage.Dispose()

                ' Neues Bild hochladen
                Try
                    Dim worked As Boolean
                    Dim filename_neu As String = filename & "_" & GetTimestamp(Date.Now) & ".jpg"
                    worked = POST_Upload(PicFile, postupload_url, "content/b/" & filename_neu, False)
                    If worked = False Then
                        MsgBox(last_error)
                    End If

                    ' The temporary JPEG is deleted whether or not the upload succeeded. The
                    ' reload then refreshes ListImg, and its text is set to the new server name so
                    ' that file is selected.
                    Kill(PicFile)
                    frm_inhalte_Load("", Nothing)
                    Me.Refresh()
                    ListImg.Text = filename_neu
                Catch
                    MsgBox("Der Server hat ein Fehler zurückgegeben.. Bitte versuche es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")
                End Try

                Me.Enabled = True


            End If
            ' Reached after a successful run, and also when LoadImage was Nothing. The catch path
            ' leaves the button as it was.
            Button1.Enabled = True
        Catch
            Me.Enabled = True
            MessageBox.Show("Das ausgewählte Bild enthält ein Fehler!")
        End Try
    End Sub

    ''' <summary>
    ''' ComboBox4 selects the mode. "Bild:" sends each chosen JPG through checkImage for scaling and
    ''' re-encoding. "Dokument:" uploads the files unchanged, with a dialog filter matching the
    ''' document kind. Any other text only asks the user to choose a kind.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If InStr(ComboBox4.Text, "Bild:") > 0 Then
            ' Bilder
            Dim dialog As New OpenFileDialog()
            dialog.Filter = "Bilder (*.jpg)|*.jpg"
            dialog.Title = "Wähle deine Bilder aus"
            dialog.Multiselect = True
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each path As String In dialog.FileNames
                    checkImage(path)
                Next
            End If
        ElseIf InStr(ComboBox4.Text, "Dokument:") > 0 Then
            'Dokumente
            Dim dialog As New OpenFileDialog()

            ' When none of the kind names match, no filter is set and the dialog shows all files.
            If InStr(ComboBox4.Text, "Bilder") > 0 Then
                dialog.Filter = "JPG, GIF, PNG-Bild (*.jpg;*.gif;*.png)|*.jpg;*.gif;*.png"
                dialog.Title = "Wähle ein Bild aus"
            ElseIf InStr(ComboBox4.Text, "PDF-Datei") > 0 Then
                dialog.Filter = "PDF-Datei (*.pdf)|*.pdf"
                dialog.Title = "Wähle die PDF-Datei aus"
            ElseIf (InStr(ComboBox4.Text, "Word-Datei") > 0) Then
                dialog.Filter = "MS Word (*.doc;*.docx;*.rtf)|*.doc;*.docx;*.rtf"
                dialog.Title = "Wähle ein Word Dokument aus"
            ElseIf (InStr(ComboBox4.Text, "Excel-Datei") > 0) Then
                dialog.Filter = "MS Excel (*.xls;*.xlsx)|*.xls;*.xlsx"
                dialog.Title = "Wähle ein Excel Dokument aus"
            ElseIf (InStr(ComboBox4.Text, "TXT-Datei") > 0) Then
                dialog.Filter = "Textdatei (*.txt;*.log)|*.txt;*.log"
                dialog.Title = "Wähle ein Textdatei aus"
            ElseIf (InStr(ComboBox4.Text, "PowerPoint-Datei") > 0) Then
                dialog.Filter = "PowerPoint (*.ppt;*.pptx;*.pps;*.ppsx)|*.ppt;*.pptx;*.pps;*.ppsx"
                dialog.Title = "Wähle eine PowerPoint-Datei aus"
            End If

            dialog.Multiselect = True
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each dateiname As String In dialog.FileNames
                    Me.Enabled = False

                    ' The server name is the base name plus "_" and a timestamp, passed through
                    ' ReplaceForWeb, followed by "." and the extension from explode_end. The
                    ' extension is added after ReplaceForWeb, so that call never changes it.
                    Dim hochend_name As String = ReplaceForWeb(explode_vorend(".", System.IO.Path.GetFileName(dateiname)) & "_" & GetTimestamp(Date.Now)) & "." & explode_end(".", dateiname)

                    'Upload files
                    Try
                        Dim worked As Boolean
                        worked = POST_Upload(dateiname, postupload_url, "content/b/" & hochend_name, False)
                        If worked = False Then
                            MsgBox(last_error)
                        End If
                        ' Reloads after every file, not once at the end. The size label is then
                        ' refreshed with True, replacing the value the reload set with False.
                        frm_inhalte_Load("", Nothing)
                        Label11.Text = ReadServerSize(True)
                        Me.Refresh()
                        ListImg.Text = hochend_name
                    Catch
                        MsgBox("Der Server hat ein Fehler zurückgegeben.. Bitte versuche es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")
                    End Try

                    ' Runs after the Try block, so the form is enabled again after each file
                    ' whether the upload threw or not.
                    Me.Enabled = True
                Next
            End If


        Else
            MsgBox("Bitte eine Dokumentenart auswählen", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Opens the selected file's public URL in the browser, built the same way as the link in
    ''' TextBox1.
    ''' </summary>
    Private Sub ListImg_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListImg.DoubleClick
        Process.Start("http://" & user_domain & user_domainpath & "/content/b/" & ListImg.Text)
    End Sub

    ''' <summary>
    ''' Shows two forms of the link: an absolute URL in TextBox1 and a path from the site root in
    ''' TextBox7. The buttons for building blocks, deletion and replacement only work on a selected
    ''' file, so they are enabled here.
    ''' </summary>
    Private Sub ListImg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListImg.SelectedIndexChanged
        TextBox1.Text = "http://" & user_domain & user_domainpath & "/content/b/" & ListImg.Text
        TextBox7.Text = user_domainpath & "/content/b/" & ListImg.Text
        ButtonBausteine.Enabled = True
        Button2.Enabled = True
        ButtonErsetzen.Enabled = True
    End Sub

    ''' <summary>
    ''' Deletes the selected uploaded file from content/b over FTP. The list entry is removed only
    ''' when FTP_Delete reports success.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim msgB_res As Integer
        Dim file_name As String
        file_name = ListImg.Text
        file_name = ReplaceBreaks(file_name)
        If file_name <> "" Then
            msgB_res = MsgBox("Möchten Sie die Datei wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Bild löschen")
            If msgB_res = MsgBoxResult.Yes Then
                Try
                    Dim worked As Boolean
                    worked = FTP_Delete(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/content/b/" & file_name)
                    If worked = True Then ListImg.Items.RemoveAt(ListImg.SelectedIndex)
                Catch ex As Exception
                    MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es noch einmal.", MsgBoxStyle.Critical, "FEHLER!")
                End Try
            End If
        End If
    End Sub

    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        TextBox1.SelectAll()
    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub ComboMenu_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboMenu_1.SelectedIndexChanged
        ' Removing the selected item raises this event with no selection under Mono (not on Windows).
        If ComboMenu_1.SelectedIndex < 0 Then Exit Sub

        ' The submenu belongs to the previous top entry, so it is emptied before anything else. It
        ' is refilled below only for an existing entry.
        ComboMenu_2.Items.Clear()

        ' Move and delete apply only to existing entries, which are those with an index below the
        ' count of the hidden target list. The separator and "Neuer Menüpunkt" disable them.
        If ComboMenu_1.Text <> "" And ComboMenu_1.SelectedIndex < ComboMenu_1a.Items.Count Then
            Button_Menu1_up.Enabled = True
            Button_Menu1_down.Enabled = True
            Button10.Enabled = True
        Else
            Button_Menu1_up.Enabled = False
            Button_Menu1_down.Enabled = False
            Button10.Enabled = False
        End If
        If ComboMenu_1.SelectedIndex < ComboMenu_1a.Items.Count Then
            ' Ein Menüpunkt wurde ausgewählt, welcher schon vorhanden ist, somit kann das Menü geladen werden
            TextBox3.Text = ComboMenu_1.Text
            ' The target comes from the parallel list at the same index. Both text assignments
            ' raise TextChanged events that enable Button5, so Button5 is disabled after them.
            TextBox4.Text = ComboMenu_1a.Items(ComboMenu_1.SelectedIndex)
            TextBox3.Enabled = True
            TextBox4.Enabled = True
            Button5.Enabled = False
            TextBox5.Text = ""
            TextBox6.Text = ""
            TextBox5.Enabled = False
            TextBox6.Enabled = False

            Dim content As String
            Try
                ' Fetches the submenu of the selected entry by its URL-encoded target. Its lines
                ' are parsed like the top menu, into ComboMenu_2 and ComboMenu_2a.
                content = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=menu&menu=" & UrlEncode(ComboMenu_1a.Items(ComboMenu_1.SelectedIndex)))
            Catch ex As Exception
                content = ""
            End Try
            If content <> "" Then
                Dim get_lines() As String = content.Split(vbCr)
                ComboMenu_2.Items.Clear()
                ComboMenu_2a.Items.Clear()
                For l As Long = 0 To get_lines.Length - 1
                    If Len(get_lines(l)) > 3 Then
                        Dim linecontent As String
                        Dim linecontent_ar As Array
                        linecontent = ReplaceBreaks(get_lines(l))
                        If InStr(linecontent, "|") > 0 Then
                            linecontent_ar = linecontent.Split("|")
                            ComboMenu_2a.Items.Add(UrlDecode(linecontent_ar(1)))
                            ComboMenu_2.Items.Add(UrlDecode(linecontent_ar(0)))
                        End If
                    End If
                Next l
                ComboMenu_2.Items.Add("- - - - - - - - -")
                ComboMenu_2.Items.Add("Neuer Menüpunkt")
            Else
                MsgBox("Fehler beim Verbinden!" & vbNewLine & "Probieren Sie diesen Vorgang nochmal." & vbNewLine & vbNewLine & "Sollte es nicht gehen: Beim Administrator melden!", MsgBoxStyle.Exclamation, "Login fehlgeschlagen!")
                frm_select.Show()
                Me.Close()
            End If
        ElseIf ComboMenu_1.Text = "Neuer Menüpunkt" Then
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox3.Enabled = True
            TextBox4.Enabled = True
            Button5.Enabled = False
            TextBox3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves the whole top menu. Every real entry is written as a "title|target" line to
    ''' data\menu.dat and uploaded as menu/menu.dat, replacing the server file as a whole.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim file_path As String = AppPath & "\data\menu.dat"
        Dim file_content As String = ""
        If ComboMenu_1.Text <> "Neuer Menüpunkt" And ComboMenu_1.Text <> "" Then
            ' Edits in TextBox3 and TextBox4 are written into both lists at the selected index
            ' before serialising, so the file carries them.
            ComboMenu_1a.Items.Item(ComboMenu_1.SelectedIndex) = TextBox4.Text
            ComboMenu_1.Items.Item(ComboMenu_1.SelectedIndex) = TextBox3.Text
        End If
        ' Count - 3 skips the two trailing entries. With three real entries, Count is 5 and the
        ' loop runs for 0 to 2. With none, Count is 2 and the loop doesn't run.
        For l As Integer = 0 To ComboMenu_1.Items.Count - 3
            file_content = file_content & ComboMenu_1.Items(l) & "|" & ComboMenu_1a.Items(l) & vbNewLine
        Next
        ' A new entry is appended last. It appears in the combos only after the reload below.
        If ComboMenu_1.Text = "Neuer Menüpunkt" Then
            file_content = file_content & TextBox3.Text & "|" & TextBox4.Text & vbNewLine
        End If

        My.Computer.FileSystem.WriteAllText(file_path, file_content, False, System.Text.Encoding.Default)
        Try
            Dim worked As Boolean
            worked = POST_Upload(file_path, postupload_url, "menu/menu.dat", False)
            If worked = False Then
                MsgBox(last_error)
            End If
            If worked = True Then
                Button5.Enabled = False
                ' The reload brings the lists back in line with the server. The local file is
                ' deleted only after success; after a failure it stays until the next save
                ' overwrites it.
                frm_inhalte_Load(sender, e)
                Kill(file_path)
            End If
        Catch
            MsgBox("Der Server hat ein Fehler zurückgegeben.. Versuchen Sie es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")
        End Try
    End Sub

    ''' <summary>
    ''' Submenu counterpart of ComboMenu_1_SelectedIndexChanged. The fields come from the already
    ''' loaded pair, so nothing is fetched here.
    ''' </summary>
    Private Sub ComboMenu_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboMenu_2.SelectedIndexChanged
        ' As for ComboMenu_1: a removal under Mono raises this event with no selection.
        If ComboMenu_2.SelectedIndex < 0 Then Exit Sub
        If ComboMenu_2.Text <> "" And ComboMenu_2.SelectedIndex < ComboMenu_2a.Items.Count Then
            Button_Menu2_up.Enabled = True
            Button_Menu2_down.Enabled = True
            Button11.Enabled = True
        Else
            Button_Menu2_up.Enabled = False
            Button_Menu2_down.Enabled = False
            Button11.Enabled = False
        End If
        If ComboMenu_2.SelectedIndex < ComboMenu_2a.Items.Count Then
            ' Ein Menüpunkt wurde ausgewählt, welcher schon vorhanden ist, somit kann das Menü geladen werden
            TextBox5.Text = ComboMenu_2.Text
            TextBox6.Text = ComboMenu_2a.Items(ComboMenu_2.SelectedIndex)
            TextBox5.Enabled = True
            TextBox6.Enabled = True
            ' Disabled after both text assignments, whose TextChanged events would otherwise mark
            ' the loaded values as unsaved edits.
            Button9.Enabled = False

        ElseIf ComboMenu_2.Text = "Neuer Menüpunkt" Then
            TextBox5.Text = ""
            TextBox6.Text = ""
            TextBox5.Enabled = True
            TextBox6.Enabled = True
            Button9.Enabled = False
            TextBox5.Focus()
        End If
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Button5.Enabled = True
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Button5.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves the submenu of the selected top entry. It is written to data\&lt;target&gt;.dst and
    ''' uploaded to menu/&lt;target&gt;.dst, where target is ComboMenu_1a at ComboMenu_1's index.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If ComboMenu_1.Text <> "" Then
            ' The top entry's target becomes part of a local file name, so it is checked against
            ' the data folder before anything is written.
            If Not PathInFolder(AppPath & "\data", ComboMenu_1a.Items(ComboMenu_1.SelectedIndex) & ".dst") Then
                MsgBox("Ungültiger Dateiname!", MsgBoxStyle.Critical, "Fehler!")
                Exit Sub
            End If
            Dim file_path As String = AppPath & "\data\" & ComboMenu_1a.Items(ComboMenu_1.SelectedIndex) & ".dst"
            Dim file_content As String = ""
            If ComboMenu_2.Text <> "Neuer Menüpunkt" And ComboMenu_2.Text <> "" Then
                ComboMenu_2a.Items.Item(ComboMenu_2.SelectedIndex) = TextBox6.Text
                ComboMenu_2.Items.Item(ComboMenu_2.SelectedIndex) = TextBox5.Text
            End If
            ' Same layout as the top menu: Count - 3 leaves out the separator and "Neuer
            ' Menüpunkt".
            For l As Integer = 0 To ComboMenu_2.Items.Count - 3
                file_content = file_content & ComboMenu_2.Items(l) & "|" & ComboMenu_2a.Items(l) & vbNewLine
            Next
            If ComboMenu_2.Text = "Neuer Menüpunkt" Then
                file_content = file_content & TextBox5.Text & "|" & TextBox6.Text & vbNewLine
            End If
            My.Computer.FileSystem.WriteAllText(file_path, file_content, False, System.Text.Encoding.Default)
            Try
                Dim worked As Boolean
                worked = POST_Upload(file_path, postupload_url, "menu/" & ComboMenu_1a.Items(ComboMenu_1.SelectedIndex) & ".dst", False)
                If worked = False Then
                    MsgBox(last_error)
                End If
                If worked = True Then
                    Button9.Enabled = False
                    ' After a successful upload, running the top selection handler again fetches
                    ' the submenu from the server and resets the fields.
                    ComboMenu_1_SelectedIndexChanged(sender, e)
                    Kill(file_path)
                End If
            Catch
                MsgBox("Der Server hat ein Fehler zurückgegeben.. Versuchen Sie es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")
            End Try
        End If
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Button9.Enabled = True
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        Button9.Enabled = True
    End Sub

    ''' <summary>
    ''' The hidden list's selection is set to the visible one's first, so lb_MoveDown moves the same
    ''' index in both lists and the pairs stay aligned. An entry moves only while it sits above the
    ''' last real entry: with three entries, index 2 fails 2 &gt; 2. The new order is uploaded only
    ''' when Button5 is clicked.
    ''' </summary>
    Private Sub Button_Menu1_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Menu1_down.Click
        If ComboMenu_1.Text <> "" And (ComboMenu_1a.Items.Count - 1) > ComboMenu_1.SelectedIndex Then
            ComboMenu_1a.SelectedIndex = ComboMenu_1.SelectedIndex
            lb_MoveDown(ComboMenu_1a)
            lb_MoveDown(ComboMenu_1)
            Button5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the move-down handler with lb_MoveUp. It accepts any existing entry, and enabling
    ''' Button5 leaves the upload of the new order to the user.
    ''' </summary>
    Private Sub Button_Menu1_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Menu1_up.Click
        If ComboMenu_1.Text <> "" And (ComboMenu_1.SelectedIndex < ComboMenu_1a.Items.Count) Then
            ComboMenu_1a.SelectedIndex = ComboMenu_1.SelectedIndex
            lb_MoveUp(ComboMenu_1a)
            lb_MoveUp(ComboMenu_1)
            Button5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Submenu version of the move-down handler, keeping ComboMenu_2 and ComboMenu_2a aligned.
    ''' Button9 saves the result.
    ''' </summary>
    Private Sub Button_Menu2_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Menu2_down.Click
        If ComboMenu_1.Text <> "" And (ComboMenu_2a.Items.Count - 1) > ComboMenu_2.SelectedIndex Then
            ComboMenu_2a.SelectedIndex = ComboMenu_2.SelectedIndex
            lb_MoveDown(ComboMenu_2a)
            lb_MoveDown(ComboMenu_2)
            Button9.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Submenu version of the move-up handler. Button9 saves the result.
    ''' </summary>
    Private Sub Button_Menu2_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Menu2_up.Click
        If ComboMenu_1.Text <> "" And (ComboMenu_2.SelectedIndex < ComboMenu_2a.Items.Count) Then
            ComboMenu_2a.SelectedIndex = ComboMenu_2.SelectedIndex
            lb_MoveUp(ComboMenu_2a)
            lb_MoveUp(ComboMenu_2)
            Button9.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The confirmation is asked before the selection is checked. The entry is removed at the same
    ''' index from both lists, then Button5_Click uploads the shortened menu at once.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim msgB_res As Integer
        msgB_res = MsgBox("Möchten Sie diesen Menüpunkt wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Menüpunkt löschen")
        If ComboMenu_1.SelectedIndex < ComboMenu_1a.Items.Count And ComboMenu_1.Text <> "" And msgB_res = MsgBoxResult.Yes Then
            Dim index As Integer = ComboMenu_1.SelectedIndex
            ComboMenu_1.Items.RemoveAt(index)
            ComboMenu_1a.Items.RemoveAt(index)
            Button5_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Submenu counterpart: removes the entry from both submenu lists and uploads the result
    ''' through Button9_Click.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim msgB_res As Integer
        msgB_res = MsgBox("Möchten Sie diesen Menüpunkt wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Menüpunkt löschen")
        If ComboMenu_2.SelectedIndex < ComboMenu_2a.Items.Count And ComboMenu_2.Text <> "" And msgB_res = MsgBoxResult.Yes Then
            Dim index As Integer = ComboMenu_2.SelectedIndex
            ComboMenu_2.Items.RemoveAt(index)
            ComboMenu_2a.Items.RemoveAt(index)
            Button9_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Any change to the title text, including the one made when a page is selected, enables
    ''' saving. ComboBox1_SelectedIndexChanged disables it again right after loading.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Button6.Enabled = True
    End Sub

    ''' <summary>
    ''' Polls the watched page. A write time newer than last_filetime offers an upload, or uploads
    ''' without asking when CheckBox1 is ticked.
    ''' </summary>
    Private Sub Timer_checkfile_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_checkfile.Tick

        ' A missing file leaves "0", so nothing triggers. After a successful upload the file is
        ' renamed to ".bak", and the next prompt only comes once the editor saves the file again.
        Dim file_check_timestamp As String = "0"
        If System.IO.File.Exists(Timer_checkfile.Tag) Then file_check_timestamp = GetTimestamp(System.IO.File.GetLastWriteTime(Timer_checkfile.Tag))
        If last_filetime < CDbl(file_check_timestamp) Then
            ' Stopped before the message box, because timer ticks still arrive while the modal box
            ' is open and would stack up further prompts.
            Timer_checkfile.Enabled = False

            Dim msgB_res As MsgBoxResult
            If CheckBox1.Checked Then
                msgB_res = MsgBoxResult.Yes
            Else
                msgB_res = MsgBox("HTML Datei " & Timer_checkfile.Tag & " wurde geändert.. Möchten Sie die Datei hochladen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Datei Hochladen")
            End If
            If msgB_res = MsgBoxResult.Yes Then
                Dim file_text As String = Convert.ToString(Timer_checkfile.Tag)
                If explode_end(".", file_text) = "html" Then
                    ' The server name comes from the last path segment passed through
                    ' explode_vorend, with ".html" added again, as in Button3_Click.
                    Dim file_name As String = explode_end("\", file_text)
                    file_name = explode_vorend(".", file_name)
                    Try
                        Dim worked As Boolean
                        worked = POST_Upload(file_text, postupload_url, "content/" & file_name & ".html", False)
                        If worked = False Then
                            MsgBox(last_error)
                        End If

                        If worked = True Then
                            If CheckBox1.Checked = False Then
                                MsgBox("Ihre Seite wurde hochgeladen!", MsgBoxStyle.Information, "Hochladen erfolgreich!")
                            End If
                            Label8.Text = "Die HTML Datei '" & file_text & " wurde hochgeladen!"
                            If System.IO.File.Exists(file_text & ".bak") Then
                                Kill(file_text & ".bak")
                            End If
                            Rename(file_text, file_text & ".bak")
                        End If
                        ' Re-enabled after an upload that returned, whether it worked or not.
                        ' After a failed upload last_filetime is unchanged, so the next tick
                        ' offers the upload again. An exception leaves the timer off until Button7
                        ' is used again.
                        Timer_checkfile.Enabled = True
                    Catch
                        MsgBox("Der Server hat ein Fehler zurückgegeben.. Versuchen Sie es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")
                    End Try
                End If
            Else
                ' This save is not uploaded; watching goes on for later ones.
                last_filetime = CInt(file_check_timestamp)
                Timer_checkfile.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the local page copies under the domain's site folder and its subfolders. Server
    ''' files are untouched. A file that can't be deleted is skipped so the rest are still removed.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If MsgBox("Sind Sie sicher, dass Sie die lokalen Dateien löschen wollen?" & vbNewLine & "Nur lokale Dateien sind betroffen - an der Webseite wird nichts geändert.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "HTML Dateien") = MsgBoxResult.Yes Then
            Dim folderPath As String = AppPath & "\data\sites\" & user_domain
            If System.IO.Directory.Exists(folderPath) Then
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(folderPath, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.html")
                    Try
                        System.IO.File.Delete(foundFile)
                    Catch
                        'keine Dateirechte, oder anderer Fehler
                    End Try
                Next foundFile
            End If

        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The building-block dialog opens modally and only when a file link is present in TextBox1.
    ''' </summary>
    Private Sub ButtonBausteine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBausteine.Click
        If TextBox1.Text <> "" Then
            frm_bausteine.ShowDialog()
        End If
    End Sub

    Private Sub TextBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.Click
        TextBox7.SelectAll()
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Replaces a file on the server by uploading the chosen local file under the existing name in
    ''' content/b, so links to it stay the same. The dialog filter is chosen by a substring in that
    ''' name. The form stays disabled from the dialog to the end of the uploads.
    ''' </summary>
    Private Sub ButtonErsetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonErsetzen.Click
        Dim replace_file As New OpenFileDialog
        Me.Enabled = False
        Dim file_name As String = ListImg.Text
        If InStr(file_name, ".jpg") > 0 Or InStr(file_name, ".gif") > 0 Or InStr(file_name, ".png") > 0 Then
            replace_file.Filter = "JPG, GIF, PNG-Bild (*.jpg;*.gif;*.png)|*.jpg;*.gif;*.png"
            replace_file.Title = "Wähle ein Bild zum Ersetzen aus"
        ElseIf InStr(file_name, ".pdf") > 0 Then
            replace_file.Filter = "PDF-Datei (*.pdf)|*.pdf"
            replace_file.Title = "Wähle die PDF-Datei zum Ersetzen aus"
        ElseIf InStr(file_name, ".doc") > 0 Or InStr(file_name, ".doc") > 0 Or InStr(file_name, ".rtf") > 0 Then
            replace_file.Filter = "MS Word (*.doc;*.docx;*.rtf)|*.doc;*.docx;*.rtf"
            replace_file.Title = "Wähle ein Word Dokument zum Ersetzen aus"
        ElseIf InStr(file_name, ".xls") > 0 Or InStr(file_name, ".xlsx") > 0 Then
            replace_file.Filter = "MS Excel (*.xls;*.xlsx)|*.xls;*.xlsx"
            replace_file.Title = "Wähle ein Excel Dokument zum Ersetzen aus"
        ElseIf InStr(file_name, ".txt") > 0 Or InStr(file_name, ".log") > 0 Then
            replace_file.Filter = "Textdatei (*.txt;*.log)|*.txt;*.log"
            replace_file.Title = "Wähle ein Textdatei zum Ersetzen aus"
        ElseIf InStr(file_name, "ppt") > 0 Or InStr(file_name, "pptx") > 0 Or InStr(file_name, "pps") > 0 Or InStr(file_name, "ppsx") > 0 Then
            replace_file.Filter = "PowerPoint (*.ppt;*.pptx;*.pps;*.ppsx)|*.ppt;*.pptx;*.pps;*.ppsx"
            replace_file.Title = "Wähle eine PowerPoint-Datei zum Ersetzen aus"
        End If

        replace_file.Multiselect = True
        If replace_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' With several files chosen, each is uploaded to the same name in turn, so the last
            ' one remains. With no file selected in ListImg, the message appears once per chosen
            ' file.
            For Each dateiname As String In replace_file.FileNames
                If file_name <> "" Then

                    Try
                        Dim worked As Boolean
                        worked = POST_Upload(dateiname, postupload_url, "content/b/" & file_name, False)
                        If worked = False Then
                            MsgBox(last_error)
                        End If
                        frm_inhalte_Load("", Nothing)
                        Label11.Text = ReadServerSize(True)
                        Me.Refresh()
                    Catch
                        Me.Enabled = True
                        MsgBox("Der Server hat ein Fehler zurückgegeben..! Bitte versuche es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")

                    End Try
                Else
                    MsgBox("Bitte wähle eine Datei zum Ersetzen aus, die bereits hocheladen wurde!", MsgBoxStyle.Exclamation, "Datei auswählen")
                End If
            Next
        End If
        ' Runs on every path, including a cancelled dialog, so the form never stays disabled after
        ' this handler.
        Me.Enabled = True
    End Sub
End Class
