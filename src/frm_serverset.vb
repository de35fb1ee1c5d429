''' <summary>
''' Edits a website's settings.ini. Load downloads the file from the user's site, fills the controls
''' key by key and keeps the text in ini as the working copy. After start is set, each change
''' handler turns its control blue and sets geaendert. Button1 writes only the blue controls' keys
''' into ini with write_ini, stores the file locally, uploads it by FTP and then deletes the local
''' copy. Two combo boxes show one value per selected item (page_autocontent_&lt;site&gt;,
''' page_kalender_&lt;abteilung&gt;) and move unsaved text back into ini when the selection changes.
''' Other buttons start server actions through awk.php, and closing returns to frm_select after
''' asking about unsaved changes.
''' </summary>
Public Class frm_serverset
    ''' <summary>
    ''' False until the end of Load. Every change handler tests it, so the values Load puts into the
    ''' controls raise TextChanged or CheckedChanged without turning them blue or marking the form
    ''' as changed.
    ''' </summary>
    Dim start As Boolean
    ''' <summary>
    ''' Working copy of the settings text. Load sets it to the downloaded text. Each write_ini
    ''' result replaces it, whether from a combo switch or from Button1, and Button1 writes the
    ''' whole of it to disk. It stays unset when the download fails.
    ''' </summary>
    Dim ini As String
    ''' <summary>
    ''' Change flag. Any change handler sets it once start is True. FormClosing asks before
    ''' discarding, and only a successful upload in Button1 clears it.
    ''' </summary>
    Dim geaendert As Boolean = False
    ''' <summary>
    ''' Raw response of the settings download, or an empty string when the request threw.
    ''' </summary>
    Dim wr As String
    ''' <summary>
    ''' Item of ini_page_autocontent_site whose value is shown in ini_page_autocontent_siteset. It
    ''' is empty until the first selection, so the first switch writes nothing back.
    ''' </summary>
    Dim autocontent_site As String = ""
    ''' <summary>
    ''' Same role for abteilung_auswahl and ini_page_kalender_X: the department whose page_kalender_
    ''' value the box shows.
    ''' </summary>
    Dim abteilung As String = ""

    ''' <summary>
    ''' A close that goes through always shows frm_select again. With unsaved changes the close is
    ''' cancelled first and only allowed when the user answers Yes. Answering No keeps the form open
    ''' with its blue markers and edits intact.
    ''' </summary>
    Private Sub frm_serverset_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If geaendert = True Then
            ' Cancel is set before the question, so any answer other than Yes leaves the form
            ' open.
            e.Cancel = True
            Dim bearbeiten As Integer
            bearbeiten = MsgBox("Sie haben etwas geändert. Wollen Sie dieses Fenster schließen, ohne zu speichern?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Nicht gespeichert!")
            If bearbeiten = MsgBoxResult.Yes Then
                e.Cancel = False
                frm_select.Show()
            End If
        Else
            e.Cancel = False
            frm_select.Show()
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from the site's current settings. If the download fails or returns nothing,
    ''' no control is filled, a warning is shown and Timer1 is armed to close the form. start is set
    ''' at the end on both paths.
    ''' </summary>
    Private Sub frm_serverset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frm_login.Icon
        ' Button2 calls the same function with True to refresh this label.
        Label20.Text = ReadServerSize(False)
        ' Local folder per domain under data\sites in the application folder. Button1 writes
        ' settings.ini here before uploading it.
        Dim dir As String = AppPath & "\data\sites\" + user_domain
        Try
            ' The settings file is fetched over HTTP from the site's own domain path. Any
            ' exception, including one from mkdir_r, leads to wr = "" and the failure branch
            ' below.
            wr = OpenURL("http://" & user_domain & user_domainpath & "/settings.ini")
            mkdir_r(dir)
        Catch
            wr = ""
        End Try
        ' An empty response is treated the same as a failed request.
        If wr <> "" Then
            ini_page_bottom_text.Text = read_ini(wr, "page_bottom_text")
            ' Flags are stored as text. Only exactly "1" checks a box; a missing key or any other
            ' value leaves it unchecked. A later save of a blue box writes 1 or 0 through
            ' Bool2Int.
            If read_ini(wr, "page_counter_daymax") = "1" Then
                ini_page_counter_daymax.Checked = True
            Else
                ini_page_counter_daymax.Checked = False
            End If
            If read_ini(wr, "page_counter_online") = "1" Then
                ini_page_counter_online.Checked = True
            Else
                ini_page_counter_online.Checked = False
            End If
            If read_ini(wr, "page_counter_today") = "1" Then
                ini_page_counter_today.Checked = True
            Else
                ini_page_counter_today.Checked = False
            End If
            If read_ini(wr, "page_counter_total") = "1" Then
                ini_page_counter_total.Checked = True
            Else
                ini_page_counter_total.Checked = False
            End If
            If read_ini(wr, "page_counter_yesterday") = "1" Then
                ini_page_counter_yesterday.Checked = True
            Else
                ini_page_counter_yesterday.Checked = False
            End If
            If read_ini(wr, "page_counter_onlinemax") = "1" Then
                ini_page_counter_onlinemax.Checked = True
            Else
                ini_page_counter_onlinemax.Checked = False
            End If
            If read_ini(wr, "page_gallery_alben_3D") = "1" Then
                ini_page_gallery_alben_3D.Checked = True
            Else
                ini_page_gallery_alben_3D.Checked = False
            End If
            ' This value may contain a decimal point, because its KeyPress filter lets '.'
            ' through.
            ini_page_gallery_alben_3dsize.Text = read_ini(wr, "page_gallery_alben_3dsize")
            ini_page_gallery_alben_3dhex.Text = read_ini(wr, "page_gallery_alben_3dhex")
            ini_page_gb_psw.Text = read_ini(wr, "page_gb_psw")
            ini_page_gb_mail.Text = read_ini(wr, "page_gb_mail")
            ini_page_gb_maxsite.Text = read_ini(wr, "page_gb_maxsite")
            ini_page_mail.Text = read_ini(wr, "page_mail")
            ini_page_url.Text = read_ini(wr, "page_url")

            ini_page_gallery_alben_size.Text = read_ini(wr, "page_gallery_alben_size")
            ini_page_gallery_alben_text.Text = read_ini(wr, "page_gallery_alben_text")
            ini_page_gallery_alben_x.Text = read_ini(wr, "page_gallery_alben_x")
            ini_page_gallery_alben_y.Text = read_ini(wr, "page_gallery_alben_y")
            If read_ini(wr, "page_gallery_images_desc") = "1" Then
                ini_page_gallery_images_desc.Checked = True
            Else
                ini_page_gallery_images_desc.Checked = False
            End If
            ini_page_gallery_images_showsize.Text = read_ini(wr, "page_gallery_images_showsize")
            ini_page_gallery_images_size.Text = read_ini(wr, "page_gallery_images_size")
            ini_page_gallery_images_x.Text = read_ini(wr, "page_gallery_images_x")
            ini_page_gallery_images_y.Text = read_ini(wr, "page_gallery_images_y")
            ini_page_gallery_images_title.Text = read_ini(wr, "page_gallery_images_title")
            ' Setting this box here already runs its CheckedChanged handler. That enables or
            ' disables Button5 even though start is still False.
            If read_ini(wr, "page_gallery_menu") = "1" Then
                ini_page_gallery_menu.Checked = True
            Else
                ini_page_gallery_menu.Checked = False
            End If

            ini_page_gb_top.Text = read_ini(wr, "page_gb_top")

            ' The file keeps the multi-line owner text on one line, with <br> as the separator.
            ' For example, "Name<br>Street" shows as two lines. Button1 turns the line breaks back
            ' into <br> before writing.
            ini_page_kontakt_inhaber.Text = Replace(read_ini(wr, "page_kontakt_inhaber"), "<br>", vbNewLine)
            ini_page_kontakt_mail.Text = read_ini(wr, "page_kontakt_mail")
            ini_page_kontakt_top_text.Text = read_ini(wr, "page_kontakt_top_text")
            ini_page_links_text.Text = read_ini(wr, "page_links_text")

            ini_page_name.Text = read_ini(wr, "page_name")
            ini_page_title.Text = read_ini(wr, "page_title")

            ini_server_maxsize.Text = read_ini(wr, "server_maxsize")

            ini_page_news_text.Text = read_ini(wr, "page_news_text")

            ' Setting this text runs ini_page_autocontent_TextChanged, which fills the site list
            ' from the ;-separated value. Each site's own value is read from ini later, when that
            ' site is selected.
            ini_page_autocontent.Text = read_ini(wr, "page_autocontent")

            ini_page_kalender_ruhe.Text = read_ini(wr, "page_kalender_ruhe")
            ini_page_kalender_text.Text = read_ini(wr, "page_kalender_text")
            ' From here on, ini is the source for the per-site and per-department values. The
            ' combo handlers read from it, not from wr.
            ini = wr
        Else
            ' ini is left unset on this path.
            MsgBox("Achtung! Es wurden keine Einstellungen gefunden. Entweder ist die Webseite nicht erreichbar oder die Version ist veraltet!", MsgBoxStyle.Exclamation, "Keine INI empfangen!")
            ' The form is not closed inside Load. Timer1_Tick closes it when the timer fires after
            ' Load has returned.
            Timer1.Enabled = True
        End If
        ' Reached on both paths. Any change raised from here on marks its control and the form as
        ' changed.
        start = True
    End Sub

    ''' <summary>
    ''' The blue ForeColor is the marker Button1 reads, so a control is saved only when a handler
    ''' like this one can turn it blue. sender is Object, so ForeColor is set through late binding.
    ''' </summary>
    Private Sub ini_page_gallery_alben_3dhex_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_alben_3dhex.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub


    ''' <summary>
    ''' When this box is blue, Button1 sends the new guestbook password to post.php and also stores
    ''' it under page_gb_psw.
    ''' </summary>
    Private Sub ini_page_gb_psw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gb_psw.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gb_mail.
    ''' </summary>
    Private Sub ini_page_gb_mail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gb_mail.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' This box has no KeyPress filter, unlike the gallery size fields, so its text is saved
    ''' exactly as typed.
    ''' </summary>
    Private Sub ini_page_gb_maxsite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gb_maxsite.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_url.
    ''' </summary>
    Private Sub ini_page_url_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_url.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_mail.
    ''' </summary>
    Private Sub ini_page_mail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_mail.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Refreshes Label20 with ReadServerSize(True) while the whole form is disabled. There is no
    ''' Try here, so an exception from the call leaves the form and the button disabled.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Enabled = False
        Button2.Enabled = False
        Label20.Text = ReadServerSize(True)
        Me.Enabled = True
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_title.
    ''' </summary>
    Private Sub ini_page_title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_title.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_name.
    ''' </summary>
    Private Sub ini_page_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_name.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Digit filter. Asc values 48 to 57 are '0' to '9' and 8 is Backspace; every other typed
    ''' character is discarded by setting Handled. The Delete key produces no KeyPress character, so
    ''' this filter never sees it.
    ''' </summary>
    Private Sub ini_server_maxsize_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_server_maxsize.KeyPress   '' Funktioniert
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes server_maxsize.
    ''' </summary>
    Private Sub ini_server_maxsize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_server_maxsize.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Multi-line box. Button1 saves it with line breaks replaced by &lt;br&gt;.
    ''' </summary>
    Private Sub ini_page_kontakt_inhaber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_kontakt_inhaber.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' For a CheckBox, ForeColor colours the caption, so the label turns blue. Button1 then writes
    ''' page_counter_total as 1 or 0.
    ''' </summary>
    Private Sub ini_page_counter_total_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_counter_total.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the caption blue so Button1 writes page_counter_online as 1 or 0.
    ''' </summary>
    Private Sub ini_page_counter_online_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_counter_online.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the caption blue so Button1 writes page_counter_today.
    ''' </summary>
    Private Sub ini_page_counter_today_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_counter_today.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the caption blue so Button1 writes page_counter_yesterday.
    ''' </summary>
    Private Sub ini_page_counter_yesterday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_counter_yesterday.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the caption blue so Button1 writes page_counter_daymax.
    ''' </summary>
    Private Sub ini_page_counter_daymax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_counter_daymax.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the caption blue so Button1 writes page_counter_onlinemax.
    ''' </summary>
    Private Sub ini_page_counter_onlinemax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_counter_onlinemax.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Also keeps Button5 usable only while the gallery menu is checked. That part runs whether or
    ''' not start is set, so it also applies to the value Load puts in.
    ''' </summary>
    Private Sub ini_page_gallery_menu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_menu.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
        If ini_page_gallery_menu.Checked Then
            Button5.Enabled = True
        Else
            Button5.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_alben_text.
    ''' </summary>
    Private Sub ini_page_gallery_alben_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_alben_text.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter as for server_maxsize.
    ''' </summary>
    Private Sub ini_page_gallery_alben_y_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_alben_y.KeyPress  '' Funktioniert
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_alben_y.
    ''' </summary>
    Private Sub ini_page_gallery_alben_y_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_alben_y.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter, here for the album x value.
    ''' </summary>
    Private Sub ini_page_gallery_alben_x_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_alben_x.KeyPress  '' Funktioniert
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_alben_x.
    ''' </summary>
    Private Sub ini_page_gallery_alben_x_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_alben_x.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the caption blue so Button1 writes page_gallery_alben_3D as 1 or 0.
    ''' </summary>
    Private Sub ini_page_gallery_alben_3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_alben_3D.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub
    ''' <summary>
    ''' Differs from the other number filters. Digits and Backspace share one case, and 46 ('.') has
    ''' an empty case, so a decimal point also gets through, as in "1.5". All other characters are
    ''' discarded.
    ''' </summary>
    Private Sub ini_page_gallery_alben_3dsize_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_alben_3dsize.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 46

            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Same digit-and-Backspace filter, here for the album size.
    ''' </summary>
    Private Sub ini_page_gallery_alben_size_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_alben_size.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_alben_size.
    ''' </summary>
    Private Sub ini_page_gallery_alben_size_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_alben_size.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the caption blue so Button1 writes page_gallery_images_desc as 1 or 0.
    ''' </summary>
    Private Sub ini_page_gallery_images_desc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_images_desc.CheckedChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter, here for the image x value.
    ''' </summary>
    Private Sub ini_page_gallery_images_x_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_images_x.KeyPress  '' Funktioniert
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_images_x.
    ''' </summary>
    Private Sub ini_page_gallery_images_x_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_images_x.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter, here for the image y value.
    ''' </summary>
    Private Sub ini_page_gallery_images_y_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_images_y.KeyPress  '' Funktioniert
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_images_y.
    ''' </summary>
    Private Sub ini_page_gallery_images_y_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_images_y.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter, here for the image size.
    ''' </summary>
    Private Sub ini_page_gallery_images_size_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_images_size.KeyPress  '' Funktioniert
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_images_size.
    ''' </summary>
    Private Sub ini_page_gallery_images_size_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_images_size.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit-and-Backspace filter, here for showsize.
    ''' </summary>
    Private Sub ini_page_gallery_images_showsize_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ini_page_gallery_images_showsize.KeyPress    '' Funktioniert
        Select Case Asc(e.KeyChar)
            Case 48 To 57
                ' Tasten gedrückt ====> Zeichen werden an Texbox angehangen
            Case 8
                ' ENTF und Backspace ====> Zeichen werden gelöscht
            Case Else
                ' Alle weiteren Tastatureingaben werden unterdrückt
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_images_showsize.
    ''' </summary>
    Private Sub ini_page_gallery_images_showsize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_images_showsize.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_images_title.
    ''' </summary>
    Private Sub ini_page_gallery_images_title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gallery_images_title.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_bottom_text.
    ''' </summary>
    Private Sub ini_page_bottom_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_bottom_text.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gb_top.
    ''' </summary>
    Private Sub ini_page_gb_top_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_gb_top.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_links_text.
    ''' </summary>
    Private Sub ini_page_links_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_links_text.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_kontakt_top_text.
    ''' </summary>
    Private Sub ini_page_kontakt_top_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_kontakt_top_text.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_kontakt_mail.
    ''' </summary>
    Private Sub ini_page_kontakt_mail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_kontakt_mail.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns a checkbox state into 1 or 0, the form Load tests for with "1". No return type is
    ''' declared, so the number comes back as Object and is passed to write_ini that way.
    ''' </summary>
    Private Function Bool2Int(ByRef Wert As Boolean)
        If Wert Then Return 1 Else Return 0
    End Function

    ''' <summary>
    ''' Saves only what was edited. Each blue control has its key written into ini with write_ini;
    ''' keys of unchanged controls keep the downloaded text. The combo-based values of earlier
    ''' selections are already in ini, and only the selected item's box is written here. The
    ''' finished text is stored locally, uploaded by FTP, and the local file is deleted after a
    ''' successful upload.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ini_page_bottom_text.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_bottom_text", ini_page_bottom_text.Text)
        End If
        If ini_page_counter_daymax.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_counter_daymax", Bool2Int(ini_page_counter_daymax.Checked))
        End If
        If ini_page_counter_online.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_counter_online", Bool2Int(ini_page_counter_online.Checked))
        End If
        If ini_page_counter_today.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_counter_today", Bool2Int(ini_page_counter_today.Checked))
        End If
        If ini_page_counter_total.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_counter_total", Bool2Int(ini_page_counter_total.Checked))
        End If
        If ini_page_counter_yesterday.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_counter_yesterday", Bool2Int(ini_page_counter_yesterday.Checked))
        End If
        If ini_page_counter_onlinemax.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_counter_onlinemax", Bool2Int(ini_page_counter_onlinemax.Checked))
        End If
        If ini_page_gallery_alben_3D.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_3D", Bool2Int(ini_page_gallery_alben_3D.Checked))
        End If
        If ini_page_gallery_alben_3dhex.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_3dhex", ini_page_gallery_alben_3dhex.Text)
        End If
        If ini_page_gallery_alben_3dsize.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_3dsize", ini_page_gallery_alben_3dsize.Text)
        End If
        If ini_page_gallery_alben_size.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_size", ini_page_gallery_alben_size.Text)
        End If
        If ini_page_gallery_alben_text.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_text", ini_page_gallery_alben_text.Text)
        End If
        If ini_page_gallery_alben_x.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_x", ini_page_gallery_alben_x.Text)
        End If
        If ini_page_gallery_alben_y.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_y", ini_page_gallery_alben_y.Text)
        End If
        If ini_page_gallery_images_desc.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_images_desc", Bool2Int(ini_page_gallery_images_desc.Checked))
        End If
        If ini_page_gallery_images_showsize.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_images_showsize", ini_page_gallery_images_showsize.Text)
        End If
        If ini_page_gallery_images_size.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_images_size", ini_page_gallery_images_size.Text)
        End If
        If ini_page_gallery_images_x.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_images_x", ini_page_gallery_images_x.Text)
        End If
        If ini_page_gallery_images_y.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_images_y", ini_page_gallery_images_y.Text)
        End If
        If ini_page_gallery_images_title.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_images_title", ini_page_gallery_images_title.Text)
        End If
        If ini_page_gallery_menu.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_menu", Bool2Int(ini_page_gallery_menu.Checked))
        End If
        If ini_page_gb_top.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gb_top", ini_page_gb_top.Text)
        End If
        If ini_page_kontakt_inhaber.ForeColor = Color.Blue Then
            ' Reverses the <br> conversion done in Load. For example, two typed lines "Name" and
            ' "Street" are stored as "Name<br>Street".
            ini = write_ini(ini, "page_kontakt_inhaber", ini_page_kontakt_inhaber.Text.Replace(vbNewLine, "<br>"))
        End If
        If ini_page_kontakt_mail.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_kontakt_mail", ini_page_kontakt_mail.Text)
        End If
        If ini_page_kontakt_top_text.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_kontakt_top_text", ini_page_kontakt_top_text.Text)
        End If
        If ini_page_links_text.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_links_text", ini_page_links_text.Text)
        End If
        If ini_page_name.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_name", ini_page_name.Text)
        End If
        If ini_page_title.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_title", ini_page_title.Text)
        End If
        If ini_server_maxsize.ForeColor = Color.Blue Then
            ini = write_ini(ini, "server_maxsize", ini_server_maxsize.Text)
        End If
        If ini_page_news_text.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_news_text", ini_page_news_text.Text)
        End If

        If ini_page_kalender_ruhe.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_kalender_ruhe", ini_page_kalender_ruhe.Text)
        End If
        If ini_page_kalender_text.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_kalender_text", ini_page_kalender_text.Text)
        End If
        ' The box text is written only under the department currently selected in
        ' abteilung_auswahl. Earlier selections were already moved into ini by
        ' abteilung_auswahl_SelectedIndexChanged. With no selection, the box's text is not written
        ' here.
        If ini_page_kalender_X.ForeColor = Color.Blue Then
            If abteilung_auswahl.Text <> "" Then
                ini = write_ini(ini, "page_kalender_" & abteilung_auswahl.Text, ini_page_kalender_X.Text)
            End If
        End If

        If ini_page_gallery_alben_3dhex.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gallery_alben_3dhex", ini_page_gallery_alben_3dhex.Text)
        End If

        ' The new password is sent to post.php on awk_addr with the user's id. It is URL-encoded
        ' so characters such as & or spaces survive the query string. A failed request is ignored,
        ' and the value is still stored in ini below.
        If ini_page_gb_psw.ForeColor = Color.Blue Then
            Try
                OpenURL("http://" & awk_addr & "/post.php?mode=new_gbpsw&id=" & user_id & "&psw=" & UrlEncode(ini_page_gb_psw.Text))
            Catch
            End Try

            ini = write_ini(ini, "page_gb_psw", ini_page_gb_psw.Text)
        End If

        If ini_page_gb_mail.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gb_mail", ini_page_gb_mail.Text)
        End If
        If ini_page_gb_maxsite.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_gb_maxsite", ini_page_gb_maxsite.Text)
        End If
        If ini_page_mail.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_mail", ini_page_mail.Text)
        End If
        If ini_page_url.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_url", ini_page_url.Text)
        End If
        If ini_page_autocontent.ForeColor = Color.Blue Then
            ini = write_ini(ini, "page_autocontent", ini_page_autocontent.Text)
        End If
        ' Same scheme as the calendar: only the selected site's box is written here, under the key
        ' page_autocontent_<site>.
        If ini_page_autocontent_site.Text <> "" Then
            If ini_page_autocontent_siteset.ForeColor = Color.Blue Then
                ini = write_ini(ini, "page_autocontent_" & ini_page_autocontent_site.Text, ini_page_autocontent_siteset.Text)
            End If
        End If
        ' ini is empty or unset when Load received no settings; in that case nothing is written or
        ' uploaded.
        If ini <> "" Then
            Dim path As String = AppPath & "\data\sites\" + user_domain
            mkdir_r(path)
            ' Overwrites any existing file (append is False), using the system's default ANSI code
            ' page.
            My.Computer.FileSystem.WriteAllText(path & "\settings.ini", ini, False, System.Text.Encoding.Default)
            ' Disabled during the upload so the save cannot run twice at once. It is re-enabled
            ' after success or failure.
            Button1.Enabled = False

            Try
                ' The stored FTP password goes through DeCrypt_psw before it is used.
                FTP_Upload(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), path & "\settings.ini", ftp_path & "/settings.ini")
                ' The local copy is deleted only after a successful upload. On failure the file
                ' stays and geaendert stays True, so closing still asks. After success the blue
                ' markers remain, so the next save writes those keys again.
                Kill(path & "\settings.ini")
                MsgBox("Die Einstellungen wurden gespeichert!", MsgBoxStyle.Information, "Einstellungen übertragen!")
                geaendert = False
            Catch ex As Exception
                MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es noch einmal.", MsgBoxStyle.Critical, "FEHLER!")
            End Try
            Button1.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then calls awk.php with mode=delete_thumbs on the user's site. Only
    ''' the reply "1" counts as success. Any other reply, and any exception (mapped to "0"), shows
    ''' the not-found message. The button is re-enabled afterwards whether or not the user
    ''' confirmed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Button3.Enabled = False
        Dim question As Integer
        question = MsgBox("Wollen Sie wirklich alle Thumb-Bilder löschen?" & vbNewLine & "Diese Dateien müssen vom Server automatisch erneut erstellt werden!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Thumb-Bilder löschen")
        If question = MsgBoxResult.Yes Then
            Dim d As String
            Try
                d = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=delete_thumbs")
            Catch
                d = "0"
            End Try
            If d = "1" Then
                MsgBox("Alle Thumbs wurden erfolgreich gelöscht!", MsgBoxStyle.Information, "Vorgang erfolgreich!")
            Else
                MsgBox("Es wurde kein Thumb gelöscht! Es wurden keine gefunden!", MsgBoxStyle.Exclamation, "Vorgang nicht erfolgreich!")
            End If
        End If
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Same flow as Button3, using mode=delete_tmps for the temporary files.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Button4.Enabled = False
        Dim question As Integer
        question = MsgBox("Wollen Sie wirklich alle Temp-Dateien löschen?" & vbNewLine & "Diese Dateien müssen vom Server automatisch erneut erstellt werden!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Temp-Dateien löschen")
        If question = MsgBoxResult.Yes Then
            Dim d As String
            Try
                d = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=delete_tmps")
            Catch
                d = "0"
            End Try
            If d = "1" Then
                MsgBox("Alle Temp-Dateien wurden erfolgreich gelöscht!", MsgBoxStyle.Information, "Vorgang erfolgreich!")
            Else
                MsgBox("Es wurde keine Temp-Datei gelöscht! Es wurden keine gefunden!", MsgBoxStyle.Exclamation, "Vorgang nicht erfolgreich!")
            End If
        End If
        Button4.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_gallery_alben_3dsize. This field's filter accepts
    ''' '.'.
    ''' </summary>
    Private Sub ini_page_gallery_alben_3dsize_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ini_page_gallery_alben_3dsize.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Asks the site to rebuild its gallery menu with mode=create_gallery_menu. The button is
    ''' usable only while the gallery menu box is checked. The reply "1" means success, and errors
    ''' are mapped to "0".
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Button5.Enabled = False
        Dim d As String
        Try
            d = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=create_gallery_menu")
        Catch
            d = "0"
        End Try
        ' Re-enabled before the result message is shown.
        Button5.Enabled = True
        If d = "1" Then
            MsgBox("Das Menü wurde erfolgreich aktualisiert!", MsgBoxStyle.Information, "Vorgang erfolgreich!")
        Else
            MsgBox("Das Menü konnte nicht aktualisiert werden!", MsgBoxStyle.Exclamation, "Vorgang nicht erfolgreich!")
        End If
    End Sub

    ''' <summary>
    ''' Armed only by the failed-download path in Load. Close raises FormClosing, where geaendert is
    ''' normally still False. The form then closes, and frm_select is shown by both this line and
    ''' FormClosing.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        frm_select.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_news_text.
    ''' </summary>
    Private Sub ini_page_news_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_news_text.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the site list from the ;-separated value on every change, including the value set
    ''' in Load. For example, "start;news" gives the items "start" and "news". A trailing ";" adds
    ''' an empty item, and an empty text gives one empty item. Clearing the items does not reset
    ''' autocontent_site. Errors in the rebuild are swallowed, and the change marker below applies
    ''' only after start.
    ''' </summary>
    Private Sub ini_page_autocontent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ini_page_autocontent.TextChanged
        Try
            ini_page_autocontent_site.Items.Clear()
            Dim max As String() = sender.Text.split(";")
            For maxc As Integer = 0 To max.Length - 1
                ini_page_autocontent_site.Items.Add(max(maxc))
            Next
        Catch

        End Try

        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Example with sites "start" and "news". Selecting start writes nothing, because
    ''' autocontent_site is empty, and the box shows page_autocontent_start. After typing "Hi" and
    ''' selecting news, ini gets page_autocontent_start=Hi and the box shows news' value. The And
    ''' does not short-circuit, so read_ini also runs on the first selection.
    ''' </summary>
    Private Sub ini_page_autocontent_site_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ini_page_autocontent_site.SelectedIndexChanged
        ' The edit of the page shown so far is kept in ini, so it is neither lost nor saved stale.
        If autocontent_site <> "" And ini_page_autocontent_siteset.Text <> read_ini(ini, "page_autocontent_" & autocontent_site) Then ini = write_ini(ini, "page_autocontent_" & autocontent_site, ini_page_autocontent_siteset.Text)
        ' sender is late-bound; a ComboBox's text here equals the selected item.
        autocontent_site = sender.text
        ' Loading the value raises ini_page_autocontent_siteset_TextChanged. After start, that
        ' turns the box blue, so Button1 writes the shown site even without an edit.
        ini_page_autocontent_siteset.Text = read_ini(ini, "page_autocontent_" & sender.text)
    End Sub

    ''' <summary>
    ''' Also fires when a site switch loads a value into the box, so after start a plain selection
    ''' marks the box and the form as changed.
    ''' </summary>
    Private Sub ini_page_autocontent_siteset_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_autocontent_siteset.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_kalender_text.
    ''' </summary>
    Private Sub ini_page_kalender_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_kalender_text.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Same swap as the site combo. The shown department's text is kept in ini under
    ''' page_kalender_&lt;abteilung&gt; when it differs from the stored value, then the new
    ''' department's value is loaded. For example: select "A", edit the text, select "B". ini now
    ''' holds the edit as page_kalender_A, and the box shows page_kalender_B.
    ''' </summary>
    Private Sub abteilung_auswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abteilung_auswahl.SelectedIndexChanged
        If abteilung <> "" And ini_page_kalender_X.Text <> read_ini(ini, "page_kalender_" & abteilung) Then ini = write_ini(ini, "page_kalender_" & abteilung, ini_page_kalender_X.Text)
        abteilung = sender.text
        ini_page_kalender_X.Text = read_ini(ini, "page_kalender_" & sender.text)
    End Sub

    ''' <summary>
    ''' Also fires when a department switch loads a value, so after start a plain selection turns
    ''' the box blue.
    ''' </summary>
    Private Sub ini_page_kalender_X_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_kalender_X.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the box blue so Button1 writes page_kalender_ruhe.
    ''' </summary>
    Private Sub ini_page_kalender_ruhe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ini_page_kalender_ruhe.TextChanged
        If start = True Then
            sender.ForeColor = Color.Blue
            geaendert = True
        End If
    End Sub
End Class
