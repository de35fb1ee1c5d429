' Edits quick links stored as files in a server folder. Each link's URL, Base64-encoded and ending
' in ".dsc", is the file name, and the file holds its description. LoadComboBox fetches the name
' list from awk.php and fills the combo box. Picking an entry loads that file's description and
' records its server name in current_link, which the save (Button1) and delete (Button2) handlers
' then act on. Saving uploads by POST and deleting removes the file by FTP.
Imports Automatik_Webpage_Konfig.functions
Imports Automatik_Webpage_Konfig.variabels


Public Class frm_links
    ''' <summary>
    ''' Holds the server file name of the shown link, "new" for an unsaved link, or empty when
    ''' nothing loaded. As Nothing before any selection it compares equal to "", so save and delete
    ''' do nothing.
    ''' </summary>
    Dim current_link As String

    Private Sub LoadComboBox()
        Dim links As String
        Try
            ' Any request failure is treated like an empty answer and ends in the warning branch.
            links = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=quicklinks")
        Catch
            links = ""
        End Try

        If links <> "" Then
            Dim link_arr() As String
            link_arr = links.Split(New Char() {"|"c})

            ComboLinks.Items.Clear()

            Dim i As Long = (link_arr.Length - 1)
            For zahl As Long = 0 To i
                ' Pieces of three characters or fewer are skipped, which drops the empty piece
                ' after a trailing "|", e.g. "abcd.dsc|" keeps only "abcd.dsc".
                If Len(link_arr(zahl)) > 3 Then
                    ' Base64 text holds no dot, so only the suffix is removed, and decoding turns
                    ' the name back into the URL shown in the list.
                    ComboLinks.Items.Add(Base64_DeCode(link_arr(zahl).Replace(".dsc", "")))
                End If
            Next
            ComboLinks.Items.Add("- - - - - - - - - - - - - - - -")
            ' This text must match the string tested in ComboLinks_SelectedIndexChanged to start a
            ' new link.
            ComboLinks.Items.Add("Neuer Quick-Link")

        Else
            MsgBox("Keine Quicklinks gefunden!" & vbNewLine & "Erstellen Sie im AWK-Verzeichnis den Ordner 'quicklinks'.", MsgBoxStyle.Exclamation, "Login fehlgeschlagen!")
            frm_select.Show()

        End If
    End Sub

    Private Sub frm_links_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_select.Show()
    End Sub

    Private Sub frm_links_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frm_login.Icon
        LoadComboBox()

    End Sub

    Private Sub ComboLinks_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboLinks.SelectedIndexChanged
        Dim answer As Integer
        ' Button1 doubles as the unsaved-changes flag, so an unchanged form loads without asking.
        If Button1.Enabled = True Then
            answer = MsgBox("Es wurde etwas verändert..." & vbNewLine & "Neue Nachricht laden ohne es zu speichern?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Nachricht verlassen")
        Else
            ' With no pending changes the selection loads without asking.
            answer = MsgBoxResult.Yes
        End If

        If answer = MsgBoxResult.Yes Then
            If ComboLinks.Text = "Neuer Quick-Link" Then
                ' "new" marks a link with no server file yet, so there is nothing to delete.
                current_link = "new"
                Button2.Enabled = False
                TextBox_Desc.Text = ""
                TextBox_Url.Text = ""
                TextBox_Url.Focus()
            Else
                Try
                    Dim dsc As String
                    Dim Filename As String = ComboLinks.Text
                    ' The server name is rebuilt from the shown URL, the reverse of LoadComboBox.
                    ' It is URL-encoded in the request because Base64 may hold "+", "/" and "=".
                    current_link = Base64_EnCode(Filename) & ".dsc"
                    dsc = OpenURL("http://" & user_domain & user_domainpath & "/quicklinks/" & UrlEncode(current_link))
                    TextBox_Desc.Text = dsc
                    TextBox_Url.Text = Filename
                    Button2.Enabled = True
                Catch ex As Exception
                    TextBox_Desc.Text = ""
                    TextBox_Url.Text = ""
                    ' On failure current_link is emptied so save and delete do nothing.
                    current_link = ""
                End Try
            End If
            ' Filling the text boxes fired TextChanged and enabled Button1, so it is reset here to
            ' mark the loaded link as unchanged.
            Button1.Enabled = False
        End If
    End Sub

    Private Sub TextBox_Url_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Url.TextChanged
        Button1.Enabled = True
    End Sub

    Private Sub TextBox_Desc_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Desc.TextChanged
        Button1.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If current_link <> "" Then
            Dim filename As String
            Dim file_save As String
            ' The name comes from the URL box, so an edited URL yields a new file name, and the
            ' old one is handled below.
            file_save = Base64_EnCode(TextBox_Url.Text) & ".dsc"
            ' The upload sends a file, so the description is first written locally under the
            ' server file name, with "/" (which Base64 can hold) as "_" for the local folder.
            filename = AppPath & "\data\" & file_save.Replace("/", "_")
            My.Computer.FileSystem.WriteAllText(filename, TextBox_Desc.Text, False, System.Text.Encoding.Default)

            Try
                Dim ready As Boolean
                ready = POST_Upload(filename, postupload_url, "quicklinks/" & file_save, False)
                If Not ready Then MsgBox(last_error)
                ' The old file is removed only after a successful upload under a different name,
                ' and never for "new", which has no server file.
                If ready And current_link <> file_save And current_link <> "new" Then
                    FTP_Delete(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/quicklinks/" & current_link)
                End If
                Button1.Enabled = False

                Kill(filename)

            Catch ex As Exception
                MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es nochmal", MsgBoxStyle.Critical, "FEHLER!")
            End Try

            LoadComboBox()
            ComboLinks.Text = TextBox_Url.Text
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim answer As Integer
        Select Case current_link
            Case ""
                'nichts tun
            Case Else
                answer = MsgBox("Möchten Sie die Datei wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Nachricht löschen")
                If answer = MsgBoxResult.Yes Then
                    Try
                        FTP_Delete(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/quicklinks/" & current_link)

                    Catch
                        MsgBox("Ein Fehler ist beim Löschen aufgereten!", MsgBoxStyle.Critical, "Error")
                    End Try

                    TextBox_Desc.Text = ""
                    TextBox_Url.Text = ""
                    ' Clearing the boxes just fired TextChanged and enabled Button1. It is
                    ' disabled again even when the deletion failed.
                    Button1.Enabled = False
                    Button2.Enabled = False
                    LoadComboBox()
                End If
        End Select
    End Sub

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        ' Dropping "/awk" from the path opens the site's index.php one level up, e.g. "/site/awk"
        ' becomes "/site".
        Process.Start("http://" & user_domain & user_domainpath.Replace("/awk", "") & "/index.php")
    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
