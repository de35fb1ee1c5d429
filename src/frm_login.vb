''' <summary>
''' Login form: on load it restores the last domain and user from settings.ini and fills the domain
''' list from the central server. On login it sends the credentials there and reads the reply with
''' read_zinfo into shared globals. It then saves domain and user, compares the program version with
''' the user's own site, and hands over to frm_select. Enter in the user or password box runs the
''' same login routine, and other buttons check for a newer release, show program info or open the
''' manual.
''' </summary>
Public Class frm_login
    Private Sub btn_login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_login.Click
        ' Domain and user are stored URL-encoded, but the password only goes through EnCrypt_psw,
        ' so user_psw holds that result and is URL-encoded only inside the query.
        user_domain = UrlEncode(txt_domain.Text)
        user_name = UrlEncode(txt_user.Text)
        user_psw = EnCrypt_psw(txt_psw.Text)

        Dim zwtext As String
        Try
            zwtext = OpenURL("http://" & awk_addr & "/post.php?mode=login&domain=" & user_domain & "&user=" & user_name & "&psw=" & UrlEncode(user_psw))
        Catch ex As Exception
            zwtext = ""
        End Try

        If Not zwtext = "" Then
            user_id = read_zinfo(zwtext, "awk_id")
            ' Only a numeric awk_id counts as success; a non-empty reply without one shows the
            ' connection error and ends the whole program with End, not just this handler.
            If IsNumeric(user_id) Then
                user_name = read_zinfo(zwtext, "awk_user")
                user_realname = read_zinfo(zwtext, "awk_realname")
                ' The password fields are URL-decoded after reading, while all other values are
                ' stored exactly as returned.
                user_psw = UrlDecode(read_zinfo(zwtext, "awk_psw"))
                user_domain = read_zinfo(zwtext, "awk_domain")
                user_d_gbpsw = UrlDecode(read_zinfo(zwtext, "awk_gbpsw"))
                user_domainpath = read_zinfo(zwtext, "awk_domainpath")
                ftp_domain = read_zinfo(zwtext, "ftp_domain")
                ftp_user = read_zinfo(zwtext, "ftp_user")
                ftp_psw = UrlDecode(read_zinfo(zwtext, "ftp_psw"))
                ftp_path = read_zinfo(zwtext, "ftp_path")
                awk_images = read_zinfo(zwtext, "awk_images")
                awk_links = read_zinfo(zwtext, "awk_links")
                awk_news = read_zinfo(zwtext, "awk_news")
                awk_content = read_zinfo(zwtext, "awk_content")
                awk_guestbook = read_zinfo(zwtext, "awk_guestbook")
                awk_contact = read_zinfo(zwtext, "awk_contact")
                awk_pagesettings = read_zinfo(zwtext, "awk_pagesettings")
                awk_newsbbc = read_zinfo(zwtext, "awk_newsbbc")
                awk_kalender = read_zinfo(zwtext, "awk_kalender")

                ' Built from the domain and path the server returned, so uploads go to the user's
                ' own site rather than awk_addr.
                postupload_url = "http://" & user_domain & user_domainpath & "/awk.php?mode=new_file"

                ' # # # # Settings | Sichern # # # # \\
                mkdir_r(AppPath & "\data")
                ' Only domain and user are saved, and they are the server's values, which
                ' frm_login_Load puts back into the text boxes on the next start.
                WriteIniFile(AppPath & "\settings.ini", "settings", "user_domain", user_domain)
                WriteIniFile(AppPath & "\settings.ini", "settings", "user_name", user_name)

                Try
                    zwtext = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=chk_version&version=" & My.Application.Info.Version.ToString)
                Catch ex As Exception
                    zwtext = ""
                End Try

                ' A reply starting with "!" means the versions differ, and an empty reply,
                ' including a failed request, means the web side is too old. Answering No in
                ' either case leaves the form open, though the globals are already filled and the
                ' settings saved.
                If Mid(zwtext, 1, 1) = "!" Then
                    Dim vbres As Integer
                    vbres = MsgBox("Die Programmversion ist nicht gleich der Webversion." & vbNewLine & "Bitte fordern sie sich die neue Version vom Administrator an!" & vbNewLine & vbNewLine & "Wollen Sie trotzdem fortfahren?" & vbNewLine & "(Es könnten Programmfehler auftreten!)", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Versionen ungleich!")
                    If vbres = MsgBoxResult.No Then Exit Sub
                ElseIf zwtext = "" Then
                    Dim vbres As Integer
                    vbres = MsgBox("Die Programmversion konnte nicht ausgelesen werden!" & vbNewLine & "Die Webversion scheint veraltet zu sein." & vbNewLine & vbNewLine & "Wollen Sie trotzdem fortfahren?" & vbNewLine & "(Es könnten Programmfehler auftreten!)", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Version nicht gefunden!")
                    If vbres = MsgBoxResult.No Then Exit Sub
                End If

                ' Strips every "!", so "!1.2" becomes "1.2" and an empty reply leaves
                ' awk_webversion empty.
                awk_webversion = zwtext.Replace("!", "")


                frm_select.Show()
                Me.Close()

            Else
                MsgBox("Es konnte keine Verbindung hergestellt werden." & vbNewLine & awk_addr & " ist nicht erreichbar!" & vbNewLine & vbNewLine & "Bitte prüfen Sie ihre Internetverbindung!" & vbNewLine & "Sollte alles in Ordnung sein, dann gibt es eine Störung.", MsgBoxStyle.Critical, "Verbindungsfehler!")
                End
            End If
        Else
            MsgBox("Falsche Logindaten!" & vbNewLine & "Bitte überprüfe Domain, Benutzer und Passwort.", MsgBoxStyle.Exclamation, "Login fehlgeschlagen!")
        End If
    End Sub

    Private Sub frm_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AppPath must be set first because every settings path is built from it.
        AppPath = Application.StartupPath

        awk_addr = "awk.example"

        ' An empty settings.ini is created when missing, so the file exists before ReadIniFile and
        ' WriteIniFile use it.
        If Not IO.File.Exists(AppPath & "\settings.ini") Then
            My.Computer.FileSystem.WriteAllText(AppPath & "\settings.ini", "", False, System.Text.Encoding.Default)
        End If

        ' # # # # Settings | Login # # # # \\
        Dim user_domain As String = ReadIniFile(AppPath & "\settings.ini", "settings", "user_domain")
        Dim user_name As String = ReadIniFile(AppPath & "\settings.ini", "settings", "user_name")

        txt_user.Text = user_name
        txt_domain.Text = user_domain

        Dim zwi As String
        Dim zd() As String

        Try
            zwi = OpenURL("http://" & awk_addr & "/post.php?mode=domains")
            ' The reply is split on "|", and pieces of three characters or fewer are skipped; for
            ' "ab|x.de|" only "x.de" is added, while "ab" and the trailing empty piece are
            ' dropped.
            zd = zwi.Split("|")

            For i As Long = 0 To zd.Length - 1
                If Len(zd(i)) > 3 Then
                    txt_domain.Items.Add(zd(i))
                End If
            Next

        Catch ex As Exception
            ' On failure the list keeps whatever entries were added before the exception.
            zwi = ""
        End Try


        ' Focus goes to the first empty field, in the order domain, user, password.
        If txt_domain.Text = "" Then
            txt_domain.Select()
        ElseIf txt_user.Text = "" Then
            txt_user.Select()
        ElseIf txt_psw.Text = "" Then
            txt_psw.Select()
        End If
    End Sub

    Private Sub txt_user_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_user.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The key event is passed straight to the login handler, which uses neither sender nor
            ' e.
            btn_login_Click(sender, e)
        End If
    End Sub

    Private Sub txt_psw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_psw.KeyDown
        If e.KeyCode = Keys.Enter Then
            btn_login_Click(sender, e)
        End If
    End Sub

    Private Sub btn_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_info.Click
        MsgBox("AWK - Automatische Webpage Konfig v. " & My.Application.Info.Version.ToString & vbNewLine & " -> Programmiert von Max Beispiel (© 2012)" & vbNewLine & vbNewLine & " - Entwicklung seit 2009 - " & vbNewLine & "Dient zur einfachen Verwaltung von Webseiten & Homepages. Gallerien, Inhalte, Kontakte, Links, Kalender und Aktuelle Ereignisse lassen sich verwalten." & vbNewLine & "Dieses Programm arbeitet mit dem HTML-Editor ´Nvu´ von Mozilla zusammen." & vbNewLine, MsgBoxStyle.Information, "Info")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim zwtext As String
        Try
            zwtext = OpenURL("http://" & awk_addr & "/dl.php?version=" & My.Application.Info.Version.ToString)
        Catch ex As Exception
            zwtext = ""
        End Try

        ' "1" means a newer release exists; Yes opens the download link and ends the program, and
        ' any other non-empty reply is taken as up to date.
        If zwtext = "1" Then
            Dim vbres As Integer
            vbres = MsgBox("Es ist eine neue Version verfügbar!" & vbNewLine & "Wollen Sie die neue Version herunterladen?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Neue Version")
            If vbres = MsgBoxResult.Yes Then
                System.Diagnostics.Process.Start("http://" & awk_addr & "/dl.php?dl=1")
                End
            End If
        ElseIf zwtext = "" Then
            MsgBox("Es konnte keine Verbindung hergestellt werden." & vbNewLine & awk_addr & " ist nicht erreichbar!", MsgBoxStyle.Critical, "Verbindungsfehler!")
        Else
            MsgBox("Sie benutzen gerade die aktuellste Version!", MsgBoxStyle.Information, "Kein Update!")
        End If

    End Sub

    Private Sub txt_psw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_psw.TextChanged

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' Opens the manual page through the system's default handler for the URL.
        System.Diagnostics.Process.Start("http://" & awk_addr & "/manual.php")
    End Sub
End Class
