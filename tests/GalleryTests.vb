''' <summary>
''' Drives the image gallery window and the contact list window through the Program harness,
''' checking both what their lists show and what ends up on disk under Program.Site. Each test
''' starts a fresh program and logs in through Open. It then alternates actions such as Click,
''' Choose, SetText and PickFiles with Box, which answers the message box a step raises, and Idle,
''' which waits for the handler still running behind that modal box. Items and Shown read control
''' state on the program's thread through Read. Contact tests rewrite the data file first, so each
''' starts from one known entry.
''' </summary>
Public Class GalleryTests
    ''' <summary>
    ''' Saves a blank PNG of the given width and a fixed height of 20 in the temp folder and returns
    ''' its path, so upload tests can tell images apart by width alone.
    ''' </summary>
    Private Shared Function LocalImage(ByVal name As String, ByVal width As Integer) As String
        Dim file_path As String = Path.Combine(Path.GetTempPath(), name)
        Using bmp As New Bitmap(width, 20)
            bmp.Save(file_path, Imaging.ImageFormat.Png)
        End Using
        Return file_path
    End Function

    ''' <summary>
    ''' Reads the width of the image in PictureBox1 on the program's thread, since the control
    ''' belongs to it; it fails when no image is shown, because Image is then Nothing.
    ''' </summary>
    Private Shared Function Shown(ByVal app As Program) As Integer
        Return app.Read(Function() CType(app.Ctl("frm_images", "PictureBox1"), PictureBox).Image.Width)
    End Function

    <Fact>
    Public Sub ListsAlbumsAndShowsAnImage()
        Using app As New Program()
            ' The sample site's gallery already holds the album urlaub with the single image
            ' strand.jpg, which is 80 pixels wide.
            app.Open("btn_images", "frm_images")
            Assert.Contains("urlaub", app.Items("frm_images", "ListAlben"))
            app.Choose("frm_images", "ListAlben", "urlaub")
            Assert.Equal({"strand.jpg"}, app.Items("frm_images", "ListImages"))
            app.Choose("frm_images", "ListImages", "strand.jpg")
            Assert.Equal(80, Shown(app))
            ' The test polls for the selection screen after closing the gallery instead of
            ' asserting at once.
            app.Act(Sub() app.Form("frm_images").Close())
            Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
        End Using
    End Sub

    <Fact>
    Public Sub MakesAnAlbumUploadsTwoImagesAndDeletesOne()
        Using app As New Program()
            app.Open("btn_images", "frm_images")
            ' The space in the typed name comes back as an underscore, both in the list and in the
            ' folder created under gallery.
            app.SetText("frm_images", "TextBox_Album", "Sommer Fest")
            app.Click("frm_images", "Button_NewAlbum")
            Assert.Contains("Sommer_Fest", app.Items("frm_images", "ListAlben"))
            Assert.True(Directory.Exists(Path.Combine(Program.Site, "gallery", "Sommer_Fest")))

            app.Choose("frm_images", "ListAlben", "Sommer_Fest")
            ' Upload opens a file dialog, so Click returns while the dialog is modal, and
            ' PickFiles answers it with two local files.
            app.Click("frm_images", "Button_Upload")
            app.PickFiles(LocalImage("Grill Abend.png", 30), LocalImage("tanz.png", 40))
            ' Idle waits for the upload handler, which was still blocked in the dialog when Click
            ' returned.
            app.Idle()
            ' Uploaded names lose their spaces too, so Grill Abend.png is stored as
            ' Grill_Abend.png; the widths 30 and 40 let the Shown check confirm that tanz.png is
            ' the one displayed.
            Assert.Equal({"Grill_Abend.png", "tanz.png"}, app.Items("frm_images", "ListImages"))
            app.Choose("frm_images", "ListImages", "tanz.png")
            Assert.Equal(40, Shown(app))

            app.Click("frm_images", "Button_DelImage")
            ' Deleting asks for confirmation, and only the Yes answer lets the handler go on and
            ' remove the file.
            Assert.StartsWith("Bild löschen", app.Box(DialogResult.Yes))
            app.Idle()
            Assert.Equal({"Grill_Abend.png"}, app.Items("frm_images", "ListImages"))
            Assert.False(File.Exists(Path.Combine(Program.Site, "gallery", "Sommer_Fest", "tanz.png")))
        End Using
    End Sub

    <Fact>
    Public Sub DeletesAnEmptyAlbumAndRefusesOneWithImages()
        ' The empty album folder is made on disk before the program starts, so the list must pick
        ' it up when the form loads.
        Directory.CreateDirectory(Path.Combine(Program.Site, "gallery", "leer"))
        Using app As New Program()
            app.Open("btn_images", "frm_images")
            app.Choose("frm_images", "ListAlben", "urlaub")
            app.Click("frm_images", "Button_DelAlbum")
            ' Deleting urlaub is confirmed but fails because the album still holds an image; a
            ' second box reports the error and the album stays listed.
            app.Box(DialogResult.Yes)
            Assert.StartsWith("Error: Ein Fehler ist beim Löschen aufgereten!", app.Box())
            app.Idle()
            Assert.Contains("urlaub", app.Items("frm_images", "ListAlben"))

            app.Choose("frm_images", "ListAlben", "leer")
            app.Click("frm_images", "Button_DelAlbum")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.DoesNotContain("leer", app.Items("frm_images", "ListAlben"))
            Assert.False(Directory.Exists(Path.Combine(Program.Site, "gallery", "leer")))
        End Using
    End Sub

    <Fact>
    Public Sub UploadWithoutAnAlbumSendsNothing()
        Using app As New Program()
            app.Open("btn_images", "frm_images")
            app.Click("frm_images", "Button_Upload")
            ' Without a chosen album the upload stops at a message box, and once that box is
            ' dismissed no file dialog may follow.
            Assert.StartsWith("Kein Album", app.Box())
            app.Idle()
            Assert.Null(app.Form("DialogForm"))
        End Using
    End Sub
End Class

Public Class ContactTests
    ''' <summary>
    ''' This is the contact list's data file, one name|mail entry per line; each test rewrites it
    ''' before starting the program.
    ''' </summary>
    Private Shared ReadOnly Dat As String = Path.Combine(Program.Site, "contact", "contact.dat")

    <Fact>
    Public Sub ListsAddsAndDeletesContacts()
        File.WriteAllText(Dat, "Max Muster|max@example.org" & vbCrLf)
        Using app As New Program()
            app.Open("Button6", "frm_contact")
            Assert.Equal({"Max Muster|max@example.org"}, app.Items("frm_contact", "ListContacts"))
            ' Each pair is split at the bar into the name and mail boxes and added with Button1,
            ' so afterwards the list holds the seeded entry plus two.
            For Each person In {"Anna|anna@example.org", "Ben|ben@example.org"}
                app.SetText("frm_contact", "TextBox_Name", person.Split("|"c)(0))
                app.SetText("frm_contact", "TextBox_Mail", person.Split("|"c)(1))
                app.Click("frm_contact", "Button1")
            Next
            Assert.Equal(3, app.Items("frm_contact", "ListContacts").Length)
            ' Removing the seeded entry after confirmation rewrites the whole file with the
            ' remaining entries, each followed by CRLF.
            app.Choose("frm_contact", "ListContacts", "Max Muster|max@example.org")
            app.Click("frm_contact", "Button2")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.Equal({"Anna|anna@example.org", "Ben|ben@example.org"}, app.Items("frm_contact", "ListContacts"))
            Assert.Equal("Anna|anna@example.org" & vbCrLf & "Ben|ben@example.org" & vbCrLf, File.ReadAllText(Dat))
        End Using
    End Sub

    <Fact>
    Public Sub RefusesAContactWithoutEmail()
        File.WriteAllText(Dat, "Max Muster|max@example.org" & vbCrLf)
        Using app As New Program()
            app.Open("Button6", "frm_contact")
            app.SetText("frm_contact", "TextBox_Name", "Anna")
            ' Only a name is filled in, so adding is refused with a message and the file keeps its
            ' single seeded line.
            app.Click("frm_contact", "Button1")
            Assert.StartsWith("Kontakt hinzufügen: Name und E-Mail werden benötigt!", app.Box())
            app.Idle()
            Assert.Equal("Max Muster|max@example.org" & vbCrLf, File.ReadAllText(Dat))
        End Using
    End Sub
End Class
