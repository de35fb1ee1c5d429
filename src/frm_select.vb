''' <summary>
''' A menu form: on load it reads the server size into a label and fetches settings.ini from the
''' user's site. From that file it sets the guestbook password and the combo box entries, then greys
''' out each feature picture whose global flag is not "1". The button handlers depend on that load
''' step, since each one checks its picture's Enabled state. An enabled picture opens the matching
''' form and closes this one, or the guestbook page in the browser; a disabled one calls CloseItem.
''' State is shared through globals such as user_domain, user_gbpsw, auto_srvset and the awk_*
''' flags.
''' </summary>
Public Class frm_select
    Private Sub frm_select_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label11.Text = ReadServerSize(False) 'Speicherplatz lesen

        Me.Icon = frm_login.Icon 'Icon setzen

        'Join Url-Server-Path:
        'awk/settings.ini importieren:

        Dim strSite, str As String
        ' Any exception while fetching becomes an empty string, so a failed download skips the
        ' whole settings block below.
        Try : strSite = OpenURL("http://" & user_domain & user_domainpath & "/settings.ini")
        Catch : strSite = ""
        End Try

        ' The version label, guestbook password and combo box entries are only set when the file
        ' came back non-empty.
        If strSite <> "" Then
            Label10.Text = "AWK Version: " & My.Application.Info.Version.ToString() & " <-> Webversion: " & awk_webversion & ".X"

            ' The ini value is stored encrypted; the guestbook button later reverses this with
            ' DeCrypt_psw before Base64 encoding it into the URL.
            user_gbpsw = EnCrypt_psw(read_ini(strSite, "page_gb_psw"))

            str = read_ini(strSite, "page_autocontent")
            If str <> "" Then
                ' Entries are separated by ";", so "news;termine;" yields "news", "termine" and an
                ' empty trailing entry.
                Dim getautocontent() As String = str.Split(";")

                ' Alle autocontent Funktionen auflisten:
                For i = 0 To getautocontent.Length - 1
                    ' Empty entries are skipped because indexing character 0 of an empty string
                    ' would throw; "news" is listed as "News".
                    If getautocontent(i) <> "" Then ComboBox1.Items.Add(getautocontent(i)(0).ToString.ToUpper & getautocontent(i).Substring(1)) 'text mit großen Anfangsbuchstaben
                Next

                ' Split always returns at least one element, so this always runs and sets the raw
                ' first entry, e.g. "news" rather than "News".
                If getautocontent.Length <> 0 Then : ComboBox1.Text = getautocontent(0) : End If
            End If
        End If

        ' Falls back to user_d_gbpsw when no password was set, including when the settings fetch
        ' failed and user_gbpsw was still empty.
        If user_gbpsw = "" Then
            user_gbpsw = user_d_gbpsw
        End If

        GroupBox1.Text = "Guten Tag, " & user_realname & "!"

        ' Inaktive funktionen grau machen ' Button deaktivieren
        If awk_images <> "1" Then
            ' The disabled state set here is what the click handlers test, so it decides whether a
            ' button opens its form or calls CloseItem.
            pic_images.Enabled = False
            pic_images.Image = GrayScale(pic_images.Image)
        End If
        If awk_links <> "1" Then
            pic_links.Enabled = False
            pic_links.Image = GrayScale(pic_links.Image)
        End If
        If awk_news <> "1" Then
            pic_news.Enabled = False
            pic_news.Image = GrayScale(pic_news.Image)
        End If
        If awk_content <> "1" Then
            pic_content.Enabled = False
            pic_content.Image = GrayScale(pic_content.Image)
        End If
        If awk_guestbook <> "1" Then
            pic_guestbook.Enabled = False
            pic_guestbook.Image = GrayScale(pic_guestbook.Image)
        End If
        If awk_contact <> "1" Then
            pic_contact.Enabled = False
            pic_contact.Image = GrayScale(pic_contact.Image)
        End If
        If awk_pagesettings <> "1" Then
            pic_pagesettings.Enabled = False
            pic_pagesettings.Image = GrayScale(pic_pagesettings.Image)
        End If
        If awk_kalender <> "1" Then
            pic_kalender.Enabled = False
            pic_kalender.Image = GrayScale(pic_kalender.Image)
        End If

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub btn_images_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_images.Click
        ' Wenn Angeklickt > Fenster Ausblenden und Neues fenster später einblenden:
        If pic_images.Enabled = True Then
            ' The next form is shown before this one closes.
            frm_images.Show()
            Me.Close()
        Else
            CloseItem()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If pic_news.Enabled = True Then
            ' Wenn Angeklickt > Fenster Ausblenden und Neues fenster später einblenden:
            auto_srvset = ComboBox1.Text.ToLower
            frm_news.Show()
            Me.Close()
        Else
            CloseItem()
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If pic_guestbook.Enabled = True Then
            ' Url direct Aufrufen
            Process.Start("http://" & user_domain & user_domainpath.Replace("/awk", "") & "/index.php?s=guestbook&login=" & Base64_EnCode(DeCrypt_psw(user_gbpsw)))
        Else
            CloseItem()
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If pic_content.Enabled = True Then
            ' Wenn Angeklickt > Fenster Ausblenden und Neues fenster später einblenden:
            frm_inhalte.Show()
            Me.Close()
        Else
            CloseItem()
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Wenn Angeklickt > Fenster Ausblenden und Neues fenster später einblenden:

        If pic_links.Enabled = True Then
            frm_links.Show()
            Me.Close()
        Else
            CloseItem()
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Wenn Angeklickt > Fenster Ausblenden und Neues fenster später einblenden:
        If pic_contact.Enabled = True Then
            frm_contact.Show()
            Me.Close()
        Else
            CloseItem()
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If pic_pagesettings.Enabled = True Then
            ' Wenn Angeklickt > Fenster Ausblenden und Neues fenster später einblenden:
            frm_serverset.Show()
            Me.Close()
        Else
            CloseItem()
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If pic_kalender.Enabled = True Then
            ' Wenn Angeklickt > Fenster Ausblenden und Neues fenster später einblenden:
            frm_kalender.Show()
            Me.Close()
        Else
            CloseItem()
        End If
    End Sub

    Private Sub pic_links_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_links.Click

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

End Class
