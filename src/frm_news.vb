''' <summary>
''' Entries of one automatic function (auto_srvset): the files in autocontent/&lt;auto_srvset&gt;/ on
''' the site, each named by its timestamp, its first line the title and the rest the text.
''' </summary>
Public Class frm_news
    ''' <summary>
    ''' entry_files runs parallel to the first items of ComboEntries: combo index i shows
    ''' entry_files(i) for every i below entry_files.Count. The separator and "Neuer Eintrag" items
    ''' sit after them.
    ''' </summary>
    Dim entry_files As New List(Of String)
    ''' <summary>
    ''' current_file is "" when nothing is chosen, which blocks saving. It is "new" for an entry not
    ''' yet on the site, and otherwise the file name on the site.
    ''' </summary>
    Dim current_file As String = ""

    Private Sub LoadEntries()
        Dim files As String = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=autocontent&site=" & UrlEncode(auto_srvset))
        ComboEntries.Items.Clear()
        entry_files.Clear()
        For Each file_name As String In files.Split("|")
            If file_name <> "" Then
                entry_files.Add(file_name)
                ' The file name before its extension is read as a number with CInt and shown as
                ' the date GetDateFromTimestamp makes of it. The combo thus lists dates, while
                ' entry_files keeps the real names.
                ComboEntries.Items.Add(GetDateFromTimestamp(CInt(explode_vorend(".", file_name))).ToString)
            End If
        Next
        ' These two entries always come last; choosing the second starts a new entry.
        ComboEntries.Items.Add("- - - - - - - - - - - - - - - -")
        ComboEntries.Items.Add("Neuer Eintrag")
        ' After every reload nothing is selected, so saving stays off and delete is disabled until
        ' an item is chosen.
        current_file = ""
        Button2.Enabled = False
    End Sub

    Private Sub frm_news_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_select.Show()
    End Sub

    Private Sub frm_news_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frm_login.Icon
        Me.Text = "Automatik-Funktion: " & auto_srvset
        LoadEntries()
    End Sub

    Private Sub ComboEntries_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboEntries.SelectedIndexChanged
        Dim text As String = ""
        ' Indexes below entry_files.Count are stored entries and are fetched from the site. "Neuer
        ' Eintrag" starts an empty entry. Any other item, i.e. the separator, returns at once and
        ' leaves the editor untouched.
        If ComboEntries.SelectedIndex < entry_files.Count Then
            current_file = entry_files(ComboEntries.SelectedIndex)
            text = OpenURL("http://" & user_domain & user_domainpath & "/autocontent/" & auto_srvset & "/" & current_file)
        ElseIf ComboEntries.Text = "Neuer Eintrag" Then
            current_file = "new"
        Else
            Exit Sub
        End If
        ' Only the first CR LF is split, at most two parts. For example, "T" CR LF "A" CR LF "B"
        ' gives the title "T" and the body "A" CR LF "B". A new entry's empty text gives one empty
        ' part, which clears the title and leaves no body.
        Dim lines() As String = text.Split(New String() {vbNewLine}, 2, StringSplitOptions.None)
        TextBox_Title.Text = lines(0)
        ' The base font is the one ConvertToBBCode writes no tag for: 12 pt black.
        RichTextBox1.Clear()
        RichTextBox1.SelectionFont = New Font(RichTextBox1.Font.FontFamily, 12)
        RichTextBox1.SelectionColor = Color.Black
        If lines.Length > 1 Then RichTextBox1.Text = BBCode2RTF(RichTextBox1, lines(1))
        ' Delete is enabled only for an entry that exists on the site.
        Button2.Enabled = current_file <> "new"
    End Sub

    Private Sub ToggleStyle(ByVal style As FontStyle)
        Dim font As Font = RichTextBox1.SelectionFont
        ' Xor flips just the requested bit and keeps the others, so Bold+Italic toggled with Bold
        ' becomes Italic, and toggling it again restores Bold+Italic.
        RichTextBox1.SelectionFont = New Font(font, font.Style Xor style)
    End Sub

    Private Sub Button_B_Click(sender As System.Object, e As System.EventArgs) Handles Button_B.Click
        ToggleStyle(FontStyle.Bold)
    End Sub

    Private Sub Button_I_Click(sender As System.Object, e As System.EventArgs) Handles Button_I.Click
        ToggleStyle(FontStyle.Italic)
    End Sub

    Private Sub Button_U_Click(sender As System.Object, e As System.EventArgs) Handles Button_U.Click
        ToggleStyle(FontStyle.Underline)
    End Sub

    Private Sub Button_Color_Click(sender As System.Object, e As System.EventArgs) Handles Button_Color.Click
        frm_colors.ShowDialog()
        ' frm_colors is shown modally, and its result is read from color_select after it closes.
        ' The selection changes only when color_select is not Nothing.
        If color_select <> Nothing Then RichTextBox1.SelectionColor = color_select
    End Sub

    Private Sub Button_Size_Click(sender As System.Object, e As System.EventArgs) Handles Button_Size.Click
        frm_size.ShowDialog()
        If font_size > 0 Then
            Dim font As Font = RichTextBox1.SelectionFont
            ' The new size keeps the selection's font family and style, so bold or italic set
            ' earlier survives a size change.
            RichTextBox1.SelectionFont = New Font(font.FontFamily, font_size, font.Style)
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Without a chosen entry there is nothing to save, so the click does nothing.
        If current_file = "" Then Exit Sub
        If TextBox_Title.Text = "" Then
            MsgBox("Bitte geben Sie einen Titel ein!", MsgBoxStyle.Exclamation, "Kein Titel")
            Exit Sub
        End If
        Dim text As String
        ' With awk_newsbbc set to "1", the formatting is written out as BBCode by ConvertToBBCode;
        ' otherwise only the plain text is stored and the formatting is lost.
        If awk_newsbbc = "1" Then
            text = ConvertToBBCode(RichTextBox1)
        Else
            text = RichTextBox1.Text
        End If
        Dim file_save As String = current_file
        ' A new entry is named by the current timestamp plus ".txt". This is the numeric form that
        ' LoadEntries turns back into a date.
        If file_save = "new" Then file_save = GetTimestamp(Date.Now) & ".txt"
        Dim filename As String = AppPath & "\data\" & file_save
        ' The title, a CR LF and the body make up the file, which is exactly the layout the
        ' two-part split in ComboEntries_SelectedIndexChanged reads back.
        My.Computer.FileSystem.WriteAllText(filename, TextBox_Title.Text & vbNewLine & text, False, System.Text.Encoding.Default)
        Try
            If Not POST_Upload(filename, postupload_url, "autocontent/" & auto_srvset & "/" & file_save, False) Then MsgBox(last_error)
            Kill(filename)
        Catch ex As Exception
            MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es nochmal", MsgBoxStyle.Critical, "FEHLER!")
        End Try
        LoadEntries()
        ' LoadEntries has reset current_file to "". Selecting the saved file again fires
        ' ComboEntries_SelectedIndexChanged, which reloads it from the site and sets current_file
        ' back. If the file is not listed, for example after a failed upload, nothing is selected
        ' and saving stays off.
        If entry_files.Contains(file_save) Then ComboEntries.SelectedIndex = entry_files.IndexOf(file_save)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If MsgBox("Möchten Sie den Eintrag wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eintrag löschen") = MsgBoxResult.Yes Then
            Try
                ' Button2 is enabled only for an existing entry, so current_file here is a real
                ' file name rather than "" or "new".
                FTP_Delete(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/autocontent/" & auto_srvset & "/" & current_file)
            Catch ex As Exception
                MsgBox("Ein Fehler ist beim Löschen aufgereten!", MsgBoxStyle.Critical, "Error")
            End Try
            TextBox_Title.Text = ""
            RichTextBox1.Clear()
            ' The reload also resets current_file and disables delete, so the cleared editor
            ' cannot be saved over a deleted entry.
            LoadEntries()
        End If
    End Sub
End Class
