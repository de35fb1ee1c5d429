''' <summary>
''' Gallery: the album folders under gallery/ on the site and the images in each.
''' </summary>
Public Class frm_images
    ''' <summary>
    ''' LoadAlben asks awk.php for the album folders as one "|"-separated string and adds the
    ''' non-empty pieces, so "a||b|" gives a and b. With no album chosen after the reload, the image
    ''' list is emptied as well. Both delete buttons are switched off and the preview falls back to
    ''' the KeinFoto resource.
    ''' </summary>
    Private Sub LoadAlben()
        Dim alben As String = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=gallery")
        ListAlben.Items.Clear()
        ListImages.Items.Clear()
        For Each album As String In alben.Split("|")
            If album <> "" Then ListAlben.Items.Add(album)
        Next
        Button_DelAlbum.Enabled = False
        Button_DelImage.Enabled = False
        PictureBox1.Image = My.Resources.KeinFoto
    End Sub

    Private Sub LoadImages()
        ' The album name is URL-encoded for the query so that spaces or "&" in it reach awk.php
        ' intact. The answer has the same "|"-separated form as the album list.
        Dim images As String = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=gallery&album=" & UrlEncode(ListAlben.Text))
        ListImages.Items.Clear()
        For Each image_name As String In images.Split("|")
            If image_name <> "" Then ListImages.Items.Add(image_name)
        Next
        ' Refilling the image list drops its selection, so image delete and the preview are reset
        ' here too.
        Button_DelImage.Enabled = False
        PictureBox1.Image = My.Resources.KeinFoto
    End Sub

    Private Sub frm_images_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_select.Show()
    End Sub

    Private Sub frm_images_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = frm_login.Icon
        LoadAlben()
    End Sub

    Private Sub ListAlben_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListAlben.SelectedIndexChanged
        Button_DelAlbum.Enabled = ListAlben.SelectedIndex >= 0
        ' Images are fetched only for a real selection; an index of -1 leaves the image list as it
        ' is.
        If ListAlben.SelectedIndex >= 0 Then LoadImages()
    End Sub

    Private Sub ListImages_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListImages.SelectedIndexChanged
        Button_DelImage.Enabled = ListImages.SelectedIndex >= 0
        If ListImages.SelectedIndex < 0 Then Exit Sub
        Dim image_web As Image = ImageFromWeb("http://" & user_domain & user_domainpath & "/gallery/" & ListAlben.Text & "/" & ListImages.Text)
        ' When ImageFromWeb gives Nothing, the placeholder is shown instead, so the preview never
        ' keeps the previous album's or image's picture.
        If image_web Is Nothing Then image_web = My.Resources.KeinFoto
        PictureBox1.Image = image_web
    End Sub

    Private Sub Button_NewAlbum_Click(sender As System.Object, e As System.EventArgs) Handles Button_NewAlbum.Click
        ' The empty check runs on the converted name, so input that ReplaceForWeb turns into an
        ' empty string is refused as well.
        Dim album As String = ReplaceForWeb(TextBox_Album.Text)
        If album = "" Then
            MsgBox("Bitte geben Sie einen Namen für das Album ein!", MsgBoxStyle.Exclamation, "Album erstellen")
            Exit Sub
        End If
        Try
            ' The album is created as a folder by FTP under ftp_path/gallery, while listing goes
            ' through awk.php over HTTP. The input box is cleared only when FTP_Mkdir does not
            ' throw.
            FTP_Mkdir(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/gallery/" & album)
            TextBox_Album.Text = ""
        Catch ex As Exception
            MsgBox("Ein Fehler ist beim Verbinden aufgetreten.. Versuchen Sie es nochmal", MsgBoxStyle.Critical, "FEHLER!")
        End Try
        ' The album list is reloaded in both outcomes, so a new album shows up only if the site
        ' lists it.
        LoadAlben()
    End Sub

    Private Sub Button_DelAlbum_Click(sender As System.Object, e As System.EventArgs) Handles Button_DelAlbum.Click
        If MsgBox("Möchten Sie das Album wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Album löschen") = MsgBoxResult.Yes Then
            Try
                FTP_RemoveDir(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/gallery/" & ListAlben.Text)
                ' The list is reloaded only when removal succeeded; on failure the selection stays
                ' and the server's message is shown.
                LoadAlben()
            Catch ex As Exception
                ' The server refuses an album that still holds images.
                MsgBox("Ein Fehler ist beim Löschen aufgereten!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Error")
            End Try
        End If
    End Sub

    Private Sub Button_Upload_Click(sender As System.Object, e As System.EventArgs) Handles Button_Upload.Click
        If ListAlben.SelectedIndex < 0 Then
            MsgBox("Bitte wählen Sie zuerst ein Album aus!", MsgBoxStyle.Exclamation, "Kein Album")
            Exit Sub
        End If
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "JPG, GIF, PNG-Bild (*.jpg;*.gif;*.png)|*.jpg;*.gif;*.png"
        dialog.Title = "Wähle deine Bilder aus"
        dialog.Multiselect = True
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each dateiname As String In dialog.FileNames
                Dim file_name As String = System.IO.Path.GetFileName(dateiname)
                ' The two parts that explode_vorend and explode_end return are each passed through
                ' ReplaceForWeb and joined again with a dot. This name is the one the file gets
                ' under gallery/<album>/.
                Dim hochend_name As String = ReplaceForWeb(explode_vorend(".", file_name)) & "." & ReplaceForWeb(explode_end(".", file_name))
                ' Each file has its own Try, so a failing upload reports its error and the loop
                ' goes on with the next chosen file.
                Try
                    If Not POST_Upload(dateiname, postupload_url, "gallery/" & ListAlben.Text & "/" & hochend_name, False) Then MsgBox(last_error)
                Catch ex As Exception
                    MsgBox("Der Server hat ein Fehler zurückgegeben.. Bitte versuche es noch einmal!", MsgBoxStyle.Exclamation, "Serverfehler")
                End Try
            Next
            ' The images are reloaded once after all uploads rather than per file.
            LoadImages()
        End If
    End Sub

    Private Sub Button_DelImage_Click(sender As System.Object, e As System.EventArgs) Handles Button_DelImage.Click
        If MsgBox("Möchten Sie das Bild wirklich löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Bild löschen") = MsgBoxResult.Yes Then
            Try
                ' The image is deleted by FTP at the same album/image path that the preview reads
                ' over HTTP.
                FTP_Delete(ftp_domain, ftp_user, DeCrypt_psw(ftp_psw), ftp_path & "/gallery/" & ListAlben.Text & "/" & ListImages.Text)
            Catch ex As Exception
                MsgBox("Ein Fehler ist beim Löschen aufgereten!", MsgBoxStyle.Critical, "Error")
            End Try
            ' LoadImages runs whatever the outcome, which also clears the selection and switches
            ' delete off again.
            LoadImages()
        End If
    End Sub
End Class
