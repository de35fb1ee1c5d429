''' <summary>
''' Recipients of the site's contact form: contact/contact.dat, one "name|e-mail" a line.
''' </summary>
Public Class frm_contact
    ''' <summary>
    ''' LoadContacts splits the answer at each CR and passes every piece through ReplaceBreaks. Only
    ''' pieces that still hold a "|" are kept, so blank lines and the empty piece after the last
    ''' line break are dropped. The reload also clears any selection, so delete is switched off
    ''' until a row is chosen again.
    ''' </summary>
    Private Sub LoadContacts()
        Dim contacts As String = OpenURL("http://" & user_domain & user_domainpath & "/contact/contact.dat")
        ListContacts.Items.Clear()
        For Each line As String In contacts.Split(vbCr)
            line = ReplaceBreaks(line)
            If InStr(line, "|") > 0 Then ListContacts.Items.Add(line)
        Next
        Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' Writes the whole list under the data folder and uploads it as contact/contact.dat.
    ''' </summary>
    Private Sub SaveContacts()
        ' The list is rebuilt in full from the ListBox and uploaded each time, so one add or
        ' delete rewrites the whole contact.dat. Every line ends with vbNewLine, whose CR is where
        ' LoadContacts splits.
        Dim file_path As String = AppPath & "\data\contact.dat"
        Dim file_content As String = ""
        For Each item As String In ListContacts.Items
            file_content = file_content & item & vbNewLine
        Next
        My.Computer.FileSystem.WriteAllText(file_path, file_content, False, System.Text.Encoding.Default)
        Try
            If Not POST_Upload(file_path, postupload_url, "contact/contact.dat", False) Then MsgBox(last_error)
            Kill(file_path)
        Catch ex As Exception
            MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es nochmal", MsgBoxStyle.Critical, "FEHLER!")
        End Try
        ' Reloading from the site after the upload, whether or not it worked, makes the list show
        ' what the server holds. An add or delete that failed to upload therefore disappears from
        ' view.
        LoadContacts()
    End Sub

    Private Sub frm_contact_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form brings the selection form back.
        frm_select.Show()
    End Sub

    Private Sub frm_contact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frm_login.Icon
        LoadContacts()
    End Sub

    Private Sub ListContacts_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListContacts.SelectedIndexChanged
        ' Delete is allowed only while a row is selected, which keeps the RemoveAt in
        ' Button2_Click on a valid index.
        Button2.Enabled = ListContacts.SelectedIndex >= 0
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If TextBox_Name.Text = "" Or TextBox_Mail.Text = "" Then
            MsgBox("Name und E-Mail werden benötigt!", MsgBoxStyle.Exclamation, "Kontakt hinzufügen")
            Exit Sub
        End If
        ' A name N and mail M are stored as the line "N|M", the form LoadContacts filters for.
        ListContacts.Items.Add(TextBox_Name.Text & "|" & TextBox_Mail.Text)
        TextBox_Name.Text = ""
        TextBox_Mail.Text = ""
        SaveContacts()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If MsgBox("Möchten Sie den Kontakt wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Kontakt löschen") = MsgBoxResult.Yes Then
            ' The row is removed locally first; SaveContacts then uploads the shortened list and
            ' reloads it from the site.
            ListContacts.Items.RemoveAt(ListContacts.SelectedIndex)
            SaveContacts()
        End If
    End Sub
End Class
