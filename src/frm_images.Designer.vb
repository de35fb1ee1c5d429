<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_images
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListAlben = New System.Windows.Forms.ListBox()
        Me.TextBox_Album = New System.Windows.Forms.TextBox()
        Me.Button_NewAlbum = New System.Windows.Forms.Button()
        Me.Button_DelAlbum = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListImages = New System.Windows.Forms.ListBox()
        Me.Button_Upload = New System.Windows.Forms.Button()
        Me.Button_DelImage = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ListAlben)
        Me.GroupBox1.Controls.Add(Me.TextBox_Album)
        Me.GroupBox1.Controls.Add(Me.Button_NewAlbum)
        Me.GroupBox1.Controls.Add(Me.Button_DelAlbum)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ListImages)
        Me.GroupBox1.Controls.Add(Me.Button_Upload)
        Me.GroupBox1.Controls.Add(Me.Button_DelImage)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(570, 250)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bilder verwalten:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 25)
        Me.Label1.Text = "Alben:"
        Me.Label1.Name = "Label1"
        '
        'ListAlben
        '
        Me.ListAlben.Location = New System.Drawing.Point(22, 42)
        Me.ListAlben.Size = New System.Drawing.Size(150, 134)
        Me.ListAlben.TabIndex = 1
        Me.ListAlben.Name = "ListAlben"
        '
        'TextBox_Album
        '
        Me.TextBox_Album.Location = New System.Drawing.Point(22, 184)
        Me.TextBox_Album.Size = New System.Drawing.Size(150, 20)
        Me.TextBox_Album.TabIndex = 2
        Me.TextBox_Album.Name = "TextBox_Album"
        '
        'Button_NewAlbum
        '
        Me.Button_NewAlbum.Location = New System.Drawing.Point(22, 210)
        Me.Button_NewAlbum.Size = New System.Drawing.Size(72, 25)
        Me.Button_NewAlbum.TabIndex = 3
        Me.Button_NewAlbum.Text = "Neu"
        Me.Button_NewAlbum.ForeColor = System.Drawing.Color.Green
        Me.Button_NewAlbum.Name = "Button_NewAlbum"
        Me.Button_NewAlbum.UseVisualStyleBackColor = True
        '
        'Button_DelAlbum
        '
        Me.Button_DelAlbum.Location = New System.Drawing.Point(100, 210)
        Me.Button_DelAlbum.Size = New System.Drawing.Size(72, 25)
        Me.Button_DelAlbum.TabIndex = 4
        Me.Button_DelAlbum.Text = "Löschen"
        Me.Button_DelAlbum.ForeColor = System.Drawing.Color.Red
        Me.Button_DelAlbum.Enabled = False
        Me.Button_DelAlbum.Name = "Button_DelAlbum"
        Me.Button_DelAlbum.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(187, 25)
        Me.Label2.Text = "Bilder:"
        Me.Label2.Name = "Label2"
        '
        'ListImages
        '
        Me.ListImages.Location = New System.Drawing.Point(190, 42)
        Me.ListImages.Size = New System.Drawing.Size(150, 134)
        Me.ListImages.TabIndex = 5
        Me.ListImages.Name = "ListImages"
        '
        'Button_Upload
        '
        Me.Button_Upload.Location = New System.Drawing.Point(190, 184)
        Me.Button_Upload.Size = New System.Drawing.Size(150, 25)
        Me.Button_Upload.TabIndex = 6
        Me.Button_Upload.Text = "Bilder hochladen"
        Me.Button_Upload.ForeColor = System.Drawing.Color.Green
        Me.Button_Upload.Name = "Button_Upload"
        Me.Button_Upload.UseVisualStyleBackColor = True
        '
        'Button_DelImage
        '
        Me.Button_DelImage.Location = New System.Drawing.Point(190, 210)
        Me.Button_DelImage.Size = New System.Drawing.Size(150, 25)
        Me.Button_DelImage.TabIndex = 7
        Me.Button_DelImage.Text = "Bild löschen"
        Me.Button_DelImage.ForeColor = System.Drawing.Color.Red
        Me.Button_DelImage.Enabled = False
        Me.Button_DelImage.Name = "Button_DelImage"
        Me.Button_DelImage.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(355, 42)
        Me.PictureBox1.Size = New System.Drawing.Size(200, 193)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Image = My.Resources.Resources.KeinFoto
        Me.PictureBox1.Name = "PictureBox1"
        '
        'frm_images
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg
        Me.ClientSize = New System.Drawing.Size(594, 274)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frm_images"
        Me.Text = "Bilder verwalten"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListAlben As System.Windows.Forms.ListBox
    Friend WithEvents TextBox_Album As System.Windows.Forms.TextBox
    Friend WithEvents Button_NewAlbum As System.Windows.Forms.Button
    Friend WithEvents Button_DelAlbum As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListImages As System.Windows.Forms.ListBox
    Friend WithEvents Button_Upload As System.Windows.Forms.Button
    Friend WithEvents Button_DelImage As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
