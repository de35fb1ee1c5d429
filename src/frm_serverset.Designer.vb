<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_serverset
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

    'Hinweis: Die folgende Prozedur wird vom Windows Form-Designer benötigt.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ini_page_counter_onlinemax = New System.Windows.Forms.CheckBox
        Me.ini_page_counter_daymax = New System.Windows.Forms.CheckBox
        Me.ini_page_counter_yesterday = New System.Windows.Forms.CheckBox
        Me.ini_page_counter_today = New System.Windows.Forms.CheckBox
        Me.ini_page_counter_online = New System.Windows.Forms.CheckBox
        Me.ini_page_counter_total = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ini_page_gallery_alben_3dhex = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ini_page_gallery_alben_size = New System.Windows.Forms.TextBox
        Me.ini_page_gallery_alben_text = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_alben_text = New System.Windows.Forms.Label
        Me.ini_page_gallery_alben_3dsize = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_alben_size = New System.Windows.Forms.Label
        Me.ini_page_gallery_alben_3D = New System.Windows.Forms.CheckBox
        Me.ini_page_gallery_alben_x = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_alben_x = New System.Windows.Forms.Label
        Me.ini_page_gallery_alben_y = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_alben_y = New System.Windows.Forms.Label
        Me.ini_page_gallery_menu = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.ini_page_gallery_images_title = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_images_title = New System.Windows.Forms.Label
        Me.ini_page_gallery_images_desc = New System.Windows.Forms.CheckBox
        Me.ini_page_gallery_images_showsize = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_images_showsize = New System.Windows.Forms.Label
        Me.ini_page_gallery_images_size = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_images_size = New System.Windows.Forms.Label
        Me.ini_page_gallery_images_y = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_images_y = New System.Windows.Forms.Label
        Me.ini_page_gallery_images_x = New System.Windows.Forms.TextBox
        Me.Label_ini_page_gallery_images_x = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ini_page_url = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.ini_page_mail = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.ini_page_name = New System.Windows.Forms.TextBox
        Me.Label_ini_page_name = New System.Windows.Forms.Label
        Me.ini_page_kontakt_inhaber = New System.Windows.Forms.TextBox
        Me.Label_ini_page_kontakt_inhaber = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ini_server_maxsize = New System.Windows.Forms.TextBox
        Me.Label_ini_server_maxsize = New System.Windows.Forms.Label
        Me.ini_page_title = New System.Windows.Forms.TextBox
        Me.Label_ini_page_title = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ini_page_news_text = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ini_page_kontakt_mail = New System.Windows.Forms.TextBox
        Me.Label_ini_page_kontakt_mail = New System.Windows.Forms.Label
        Me.ini_page_kontakt_top_text = New System.Windows.Forms.TextBox
        Me.Label_ini_page_kontakt_top_text = New System.Windows.Forms.Label
        Me.ini_page_bottom_text = New System.Windows.Forms.TextBox
        Me.Label_ini_page_bottom_text = New System.Windows.Forms.Label
        Me.ini_page_gb_top = New System.Windows.Forms.TextBox
        Me.ini_page_links_text = New System.Windows.Forms.TextBox
        Me.Label_ini_page_links_text = New System.Windows.Forms.Label
        Me.Label_ini_page_gb_top = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ini_page_gb_maxsite = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ini_page_gb_mail = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ini_page_gb_psw = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ini_page_autocontent_site = New System.Windows.Forms.ComboBox
        Me.ini_page_autocontent_siteset = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ini_page_autocontent = New System.Windows.Forms.TextBox
        Me.ini_page_kalender_text = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.abteilung_auswahl = New System.Windows.Forms.ComboBox
        Me.ini_page_kalender_X = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ini_page_kalender_ruhe = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ini_page_counter_onlinemax)
        Me.GroupBox1.Controls.Add(Me.ini_page_counter_daymax)
        Me.GroupBox1.Controls.Add(Me.ini_page_counter_yesterday)
        Me.GroupBox1.Controls.Add(Me.ini_page_counter_today)
        Me.GroupBox1.Controls.Add(Me.ini_page_counter_online)
        Me.GroupBox1.Controls.Add(Me.ini_page_counter_total)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(389, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(182, 122)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Counter"
        '
        'ini_page_counter_onlinemax
        '
        Me.ini_page_counter_onlinemax.AutoSize = True
        Me.ini_page_counter_onlinemax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_counter_onlinemax.Location = New System.Drawing.Point(11, 101)
        Me.ini_page_counter_onlinemax.Name = "ini_page_counter_onlinemax"
        Me.ini_page_counter_onlinemax.Size = New System.Drawing.Size(117, 18)
        Me.ini_page_counter_onlinemax.TabIndex = 12
        Me.ini_page_counter_onlinemax.Text = "Zeige Onlinerekord"
        Me.ini_page_counter_onlinemax.UseVisualStyleBackColor = True
        '
        'ini_page_counter_daymax
        '
        Me.ini_page_counter_daymax.AutoSize = True
        Me.ini_page_counter_daymax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_counter_daymax.Location = New System.Drawing.Point(11, 84)
        Me.ini_page_counter_daymax.Name = "ini_page_counter_daymax"
        Me.ini_page_counter_daymax.Size = New System.Drawing.Size(116, 18)
        Me.ini_page_counter_daymax.TabIndex = 11
        Me.ini_page_counter_daymax.Text = "Zeige Tagesrekord"
        Me.ini_page_counter_daymax.UseVisualStyleBackColor = True
        '
        'ini_page_counter_yesterday
        '
        Me.ini_page_counter_yesterday.AutoSize = True
        Me.ini_page_counter_yesterday.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_counter_yesterday.Location = New System.Drawing.Point(11, 67)
        Me.ini_page_counter_yesterday.Name = "ini_page_counter_yesterday"
        Me.ini_page_counter_yesterday.Size = New System.Drawing.Size(137, 18)
        Me.ini_page_counter_yesterday.TabIndex = 10
        Me.ini_page_counter_yesterday.Text = "Zeige Gestern-Counter"
        Me.ini_page_counter_yesterday.UseVisualStyleBackColor = True
        '
        'ini_page_counter_today
        '
        Me.ini_page_counter_today.AutoSize = True
        Me.ini_page_counter_today.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_counter_today.Location = New System.Drawing.Point(11, 50)
        Me.ini_page_counter_today.Name = "ini_page_counter_today"
        Me.ini_page_counter_today.Size = New System.Drawing.Size(126, 18)
        Me.ini_page_counter_today.TabIndex = 9
        Me.ini_page_counter_today.Text = "Zeige Heute-Counter"
        Me.ini_page_counter_today.UseVisualStyleBackColor = True
        '
        'ini_page_counter_online
        '
        Me.ini_page_counter_online.AutoSize = True
        Me.ini_page_counter_online.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_counter_online.Location = New System.Drawing.Point(11, 33)
        Me.ini_page_counter_online.Name = "ini_page_counter_online"
        Me.ini_page_counter_online.Size = New System.Drawing.Size(128, 18)
        Me.ini_page_counter_online.TabIndex = 8
        Me.ini_page_counter_online.Text = "Zeige Online-Counter"
        Me.ini_page_counter_online.UseVisualStyleBackColor = True
        '
        'ini_page_counter_total
        '
        Me.ini_page_counter_total.AutoSize = True
        Me.ini_page_counter_total.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_counter_total.Location = New System.Drawing.Point(11, 16)
        Me.ini_page_counter_total.Name = "ini_page_counter_total"
        Me.ini_page_counter_total.Size = New System.Drawing.Size(135, 18)
        Me.ini_page_counter_total.TabIndex = 7
        Me.ini_page_counter_total.Text = "Zeige Gesamt-Counter"
        Me.ini_page_counter_total.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_alben_3dhex)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_alben_size)
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_alben_text)
        Me.GroupBox2.Controls.Add(Me.Label_ini_page_gallery_alben_text)
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_alben_3dsize)
        Me.GroupBox2.Controls.Add(Me.Label_ini_page_gallery_alben_size)
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_alben_3D)
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_alben_x)
        Me.GroupBox2.Controls.Add(Me.Label_ini_page_gallery_alben_x)
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_alben_y)
        Me.GroupBox2.Controls.Add(Me.Label_ini_page_gallery_alben_y)
        Me.GroupBox2.Controls.Add(Me.ini_page_gallery_menu)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(15, 242)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(275, 168)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Gallerie - Alben:"
        '
        'ini_page_gallery_alben_3dhex
        '
        Me.ini_page_gallery_alben_3dhex.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_alben_3dhex.Location = New System.Drawing.Point(182, 92)
        Me.ini_page_gallery_alben_3dhex.MaxLength = 7
        Me.ini_page_gallery_alben_3dhex.Name = "ini_page_gallery_alben_3dhex"
        Me.ini_page_gallery_alben_3dhex.Size = New System.Drawing.Size(79, 20)
        Me.ini_page_gallery_alben_3dhex.TabIndex = 23
        Me.ini_page_gallery_alben_3dhex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(179, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 14)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Hintergrund 3D:"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(168, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(93, 22)
        Me.Button5.TabIndex = 18
        Me.Button5.Text = "Menü erstellen"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 14)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "px"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(163, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 14)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "/"
        '
        'ini_page_gallery_alben_size
        '
        Me.ini_page_gallery_alben_size.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_alben_size.Location = New System.Drawing.Point(179, 139)
        Me.ini_page_gallery_alben_size.Name = "ini_page_gallery_alben_size"
        Me.ini_page_gallery_alben_size.Size = New System.Drawing.Size(39, 20)
        Me.ini_page_gallery_alben_size.TabIndex = 26
        '
        'ini_page_gallery_alben_text
        '
        Me.ini_page_gallery_alben_text.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_alben_text.Location = New System.Drawing.Point(115, 46)
        Me.ini_page_gallery_alben_text.Name = "ini_page_gallery_alben_text"
        Me.ini_page_gallery_alben_text.Size = New System.Drawing.Size(146, 20)
        Me.ini_page_gallery_alben_text.TabIndex = 19
        '
        'Label_ini_page_gallery_alben_text
        '
        Me.Label_ini_page_gallery_alben_text.AutoSize = True
        Me.Label_ini_page_gallery_alben_text.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_alben_text.Location = New System.Drawing.Point(13, 49)
        Me.Label_ini_page_gallery_alben_text.Name = "Label_ini_page_gallery_alben_text"
        Me.Label_ini_page_gallery_alben_text.Size = New System.Drawing.Size(56, 14)
        Me.Label_ini_page_gallery_alben_text.TabIndex = 18
        Me.Label_ini_page_gallery_alben_text.Text = "Albentext:"
        '
        'ini_page_gallery_alben_3dsize
        '
        Me.ini_page_gallery_alben_3dsize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_alben_3dsize.Location = New System.Drawing.Point(115, 139)
        Me.ini_page_gallery_alben_3dsize.Name = "ini_page_gallery_alben_3dsize"
        Me.ini_page_gallery_alben_3dsize.Size = New System.Drawing.Size(44, 20)
        Me.ini_page_gallery_alben_3dsize.TabIndex = 25
        '
        'Label_ini_page_gallery_alben_size
        '
        Me.Label_ini_page_gallery_alben_size.AutoSize = True
        Me.Label_ini_page_gallery_alben_size.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_alben_size.Location = New System.Drawing.Point(13, 143)
        Me.Label_ini_page_gallery_alben_size.Name = "Label_ini_page_gallery_alben_size"
        Me.Label_ini_page_gallery_alben_size.Size = New System.Drawing.Size(93, 14)
        Me.Label_ini_page_gallery_alben_size.TabIndex = 6
        Me.Label_ini_page_gallery_alben_size.Text = "3D Faktor / Breite:"
        '
        'ini_page_gallery_alben_3D
        '
        Me.ini_page_gallery_alben_3D.AutoSize = True
        Me.ini_page_gallery_alben_3D.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_alben_3D.Location = New System.Drawing.Point(16, 118)
        Me.ini_page_gallery_alben_3D.Name = "ini_page_gallery_alben_3D"
        Me.ini_page_gallery_alben_3D.Size = New System.Drawing.Size(219, 18)
        Me.ini_page_gallery_alben_3D.TabIndex = 24
        Me.ini_page_gallery_alben_3D.Text = "Erstelle 3D-Thumb für Spezial-Vorschau"
        Me.ini_page_gallery_alben_3D.UseVisualStyleBackColor = True
        '
        'ini_page_gallery_alben_x
        '
        Me.ini_page_gallery_alben_x.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_alben_x.Location = New System.Drawing.Point(115, 92)
        Me.ini_page_gallery_alben_x.Name = "ini_page_gallery_alben_x"
        Me.ini_page_gallery_alben_x.Size = New System.Drawing.Size(44, 20)
        Me.ini_page_gallery_alben_x.TabIndex = 22
        '
        'Label_ini_page_gallery_alben_x
        '
        Me.Label_ini_page_gallery_alben_x.AutoSize = True
        Me.Label_ini_page_gallery_alben_x.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_alben_x.Location = New System.Drawing.Point(13, 95)
        Me.Label_ini_page_gallery_alben_x.Name = "Label_ini_page_gallery_alben_x"
        Me.Label_ini_page_gallery_alben_x.Size = New System.Drawing.Size(89, 14)
        Me.Label_ini_page_gallery_alben_x.TabIndex = 3
        Me.Label_ini_page_gallery_alben_x.Text = "Alben senkrecht:"
        '
        'ini_page_gallery_alben_y
        '
        Me.ini_page_gallery_alben_y.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_alben_y.Location = New System.Drawing.Point(115, 69)
        Me.ini_page_gallery_alben_y.Name = "ini_page_gallery_alben_y"
        Me.ini_page_gallery_alben_y.Size = New System.Drawing.Size(44, 20)
        Me.ini_page_gallery_alben_y.TabIndex = 20
        '
        'Label_ini_page_gallery_alben_y
        '
        Me.Label_ini_page_gallery_alben_y.AutoSize = True
        Me.Label_ini_page_gallery_alben_y.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_alben_y.Location = New System.Drawing.Point(13, 72)
        Me.Label_ini_page_gallery_alben_y.Name = "Label_ini_page_gallery_alben_y"
        Me.Label_ini_page_gallery_alben_y.Size = New System.Drawing.Size(100, 14)
        Me.Label_ini_page_gallery_alben_y.TabIndex = 1
        Me.Label_ini_page_gallery_alben_y.Text = "Alben waagerecht:"
        '
        'ini_page_gallery_menu
        '
        Me.ini_page_gallery_menu.AutoSize = True
        Me.ini_page_gallery_menu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_menu.Location = New System.Drawing.Point(16, 24)
        Me.ini_page_gallery_menu.Name = "ini_page_gallery_menu"
        Me.ini_page_gallery_menu.Size = New System.Drawing.Size(146, 18)
        Me.ini_page_gallery_menu.TabIndex = 17
        Me.ini_page_gallery_menu.Text = "Erstelle Menü für Gallerie"
        Me.ini_page_gallery_menu.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.ini_page_gallery_images_title)
        Me.GroupBox3.Controls.Add(Me.Label_ini_page_gallery_images_title)
        Me.GroupBox3.Controls.Add(Me.ini_page_gallery_images_desc)
        Me.GroupBox3.Controls.Add(Me.ini_page_gallery_images_showsize)
        Me.GroupBox3.Controls.Add(Me.Label_ini_page_gallery_images_showsize)
        Me.GroupBox3.Controls.Add(Me.ini_page_gallery_images_size)
        Me.GroupBox3.Controls.Add(Me.Label_ini_page_gallery_images_size)
        Me.GroupBox3.Controls.Add(Me.ini_page_gallery_images_y)
        Me.GroupBox3.Controls.Add(Me.Label_ini_page_gallery_images_y)
        Me.GroupBox3.Controls.Add(Me.ini_page_gallery_images_x)
        Me.GroupBox3.Controls.Add(Me.Label_ini_page_gallery_images_x)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(296, 242)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(275, 168)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Gallerie - Bilder:"
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(180, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(76, 48)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "Thumbs löschen"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ini_page_gallery_images_title
        '
        Me.ini_page_gallery_images_title.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_images_title.Location = New System.Drawing.Point(126, 139)
        Me.ini_page_gallery_images_title.Name = "ini_page_gallery_images_title"
        Me.ini_page_gallery_images_title.Size = New System.Drawing.Size(130, 20)
        Me.ini_page_gallery_images_title.TabIndex = 32
        '
        'Label_ini_page_gallery_images_title
        '
        Me.Label_ini_page_gallery_images_title.AutoSize = True
        Me.Label_ini_page_gallery_images_title.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_images_title.Location = New System.Drawing.Point(10, 139)
        Me.Label_ini_page_gallery_images_title.Name = "Label_ini_page_gallery_images_title"
        Me.Label_ini_page_gallery_images_title.Size = New System.Drawing.Size(84, 14)
        Me.Label_ini_page_gallery_images_title.TabIndex = 12
        Me.Label_ini_page_gallery_images_title.Text = "Titel Bildansicht:"
        '
        'ini_page_gallery_images_desc
        '
        Me.ini_page_gallery_images_desc.AutoSize = True
        Me.ini_page_gallery_images_desc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_images_desc.Location = New System.Drawing.Point(13, 23)
        Me.ini_page_gallery_images_desc.Name = "ini_page_gallery_images_desc"
        Me.ini_page_gallery_images_desc.Size = New System.Drawing.Size(142, 18)
        Me.ini_page_gallery_images_desc.TabIndex = 27
        Me.ini_page_gallery_images_desc.Text = "Beschreibung aktivieren"
        Me.ini_page_gallery_images_desc.UseVisualStyleBackColor = True
        '
        'ini_page_gallery_images_showsize
        '
        Me.ini_page_gallery_images_showsize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_images_showsize.Location = New System.Drawing.Point(126, 113)
        Me.ini_page_gallery_images_showsize.Name = "ini_page_gallery_images_showsize"
        Me.ini_page_gallery_images_showsize.Size = New System.Drawing.Size(44, 20)
        Me.ini_page_gallery_images_showsize.TabIndex = 31
        '
        'Label_ini_page_gallery_images_showsize
        '
        Me.Label_ini_page_gallery_images_showsize.AutoSize = True
        Me.Label_ini_page_gallery_images_showsize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_images_showsize.Location = New System.Drawing.Point(10, 116)
        Me.Label_ini_page_gallery_images_showsize.Name = "Label_ini_page_gallery_images_showsize"
        Me.Label_ini_page_gallery_images_showsize.Size = New System.Drawing.Size(92, 14)
        Me.Label_ini_page_gallery_images_showsize.TabIndex = 8
        Me.Label_ini_page_gallery_images_showsize.Text = "Vorschau-Größe:"
        '
        'ini_page_gallery_images_size
        '
        Me.ini_page_gallery_images_size.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_images_size.Location = New System.Drawing.Point(126, 91)
        Me.ini_page_gallery_images_size.Name = "ini_page_gallery_images_size"
        Me.ini_page_gallery_images_size.Size = New System.Drawing.Size(44, 20)
        Me.ini_page_gallery_images_size.TabIndex = 30
        '
        'Label_ini_page_gallery_images_size
        '
        Me.Label_ini_page_gallery_images_size.AutoSize = True
        Me.Label_ini_page_gallery_images_size.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_images_size.Location = New System.Drawing.Point(10, 94)
        Me.Label_ini_page_gallery_images_size.Name = "Label_ini_page_gallery_images_size"
        Me.Label_ini_page_gallery_images_size.Size = New System.Drawing.Size(77, 14)
        Me.Label_ini_page_gallery_images_size.TabIndex = 6
        Me.Label_ini_page_gallery_images_size.Text = "Thumb-Größe:"
        '
        'ini_page_gallery_images_y
        '
        Me.ini_page_gallery_images_y.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_images_y.Location = New System.Drawing.Point(126, 69)
        Me.ini_page_gallery_images_y.Name = "ini_page_gallery_images_y"
        Me.ini_page_gallery_images_y.Size = New System.Drawing.Size(44, 20)
        Me.ini_page_gallery_images_y.TabIndex = 29
        '
        'Label_ini_page_gallery_images_y
        '
        Me.Label_ini_page_gallery_images_y.AutoSize = True
        Me.Label_ini_page_gallery_images_y.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_images_y.Location = New System.Drawing.Point(10, 72)
        Me.Label_ini_page_gallery_images_y.Name = "Label_ini_page_gallery_images_y"
        Me.Label_ini_page_gallery_images_y.Size = New System.Drawing.Size(88, 14)
        Me.Label_ini_page_gallery_images_y.TabIndex = 3
        Me.Label_ini_page_gallery_images_y.Text = "Bilder senkrecht:"
        '
        'ini_page_gallery_images_x
        '
        Me.ini_page_gallery_images_x.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gallery_images_x.Location = New System.Drawing.Point(126, 47)
        Me.ini_page_gallery_images_x.Name = "ini_page_gallery_images_x"
        Me.ini_page_gallery_images_x.Size = New System.Drawing.Size(44, 20)
        Me.ini_page_gallery_images_x.TabIndex = 28
        '
        'Label_ini_page_gallery_images_x
        '
        Me.Label_ini_page_gallery_images_x.AutoSize = True
        Me.Label_ini_page_gallery_images_x.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gallery_images_x.Location = New System.Drawing.Point(10, 50)
        Me.Label_ini_page_gallery_images_x.Name = "Label_ini_page_gallery_images_x"
        Me.Label_ini_page_gallery_images_x.Size = New System.Drawing.Size(99, 14)
        Me.Label_ini_page_gallery_images_x.TabIndex = 1
        Me.Label_ini_page_gallery_images_x.Text = "Bilder waagerecht:"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.ini_page_url)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.ini_page_mail)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.ini_page_name)
        Me.GroupBox4.Controls.Add(Me.Label_ini_page_name)
        Me.GroupBox4.Controls.Add(Me.ini_page_kontakt_inhaber)
        Me.GroupBox4.Controls.Add(Me.Label_ini_page_kontakt_inhaber)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.ini_server_maxsize)
        Me.GroupBox4.Controls.Add(Me.Label_ini_server_maxsize)
        Me.GroupBox4.Controls.Add(Me.ini_page_title)
        Me.GroupBox4.Controls.Add(Me.Label_ini_page_title)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(371, 224)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Homapge - Einstellungen"
        '
        'ini_page_url
        '
        Me.ini_page_url.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_url.Location = New System.Drawing.Point(129, 175)
        Me.ini_page_url.Name = "ini_page_url"
        Me.ini_page_url.Size = New System.Drawing.Size(225, 20)
        Me.ini_page_url.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Homepage-Domain:"
        '
        'ini_page_mail
        '
        Me.ini_page_mail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_mail.Location = New System.Drawing.Point(129, 198)
        Me.ini_page_mail.Name = "ini_page_mail"
        Me.ini_page_mail.Size = New System.Drawing.Size(225, 20)
        Me.ini_page_mail.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 14)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Kontakt-Mail:"
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(12, 125)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(97, 39)
        Me.Button4.TabIndex = 17
        Me.Button4.Text = "Temp Ordner bereinigen"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ini_page_name
        '
        Me.ini_page_name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_name.Location = New System.Drawing.Point(129, 50)
        Me.ini_page_name.Name = "ini_page_name"
        Me.ini_page_name.Size = New System.Drawing.Size(225, 20)
        Me.ini_page_name.TabIndex = 2
        '
        'Label_ini_page_name
        '
        Me.Label_ini_page_name.AutoSize = True
        Me.Label_ini_page_name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_name.Location = New System.Drawing.Point(13, 53)
        Me.Label_ini_page_name.Name = "Label_ini_page_name"
        Me.Label_ini_page_name.Size = New System.Drawing.Size(92, 14)
        Me.Label_ini_page_name.TabIndex = 15
        Me.Label_ini_page_name.Text = "Homepage-Name:"
        '
        'ini_page_kontakt_inhaber
        '
        Me.ini_page_kontakt_inhaber.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_kontakt_inhaber.Location = New System.Drawing.Point(129, 98)
        Me.ini_page_kontakt_inhaber.Multiline = True
        Me.ini_page_kontakt_inhaber.Name = "ini_page_kontakt_inhaber"
        Me.ini_page_kontakt_inhaber.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ini_page_kontakt_inhaber.Size = New System.Drawing.Size(225, 72)
        Me.ini_page_kontakt_inhaber.TabIndex = 4
        '
        'Label_ini_page_kontakt_inhaber
        '
        Me.Label_ini_page_kontakt_inhaber.AutoSize = True
        Me.Label_ini_page_kontakt_inhaber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_kontakt_inhaber.Location = New System.Drawing.Point(13, 101)
        Me.Label_ini_page_kontakt_inhaber.Name = "Label_ini_page_kontakt_inhaber"
        Me.Label_ini_page_kontakt_inhaber.Size = New System.Drawing.Size(90, 14)
        Me.Label_ini_page_kontakt_inhaber.TabIndex = 13
        Me.Label_ini_page_kontakt_inhaber.Text = "Inhaber Adresse:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(179, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 14)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "MB"
        '
        'ini_server_maxsize
        '
        Me.ini_server_maxsize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_server_maxsize.Location = New System.Drawing.Point(129, 73)
        Me.ini_server_maxsize.Name = "ini_server_maxsize"
        Me.ini_server_maxsize.Size = New System.Drawing.Size(47, 20)
        Me.ini_server_maxsize.TabIndex = 3
        '
        'Label_ini_server_maxsize
        '
        Me.Label_ini_server_maxsize.AutoSize = True
        Me.Label_ini_server_maxsize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_server_maxsize.Location = New System.Drawing.Point(13, 75)
        Me.Label_ini_server_maxsize.Name = "Label_ini_server_maxsize"
        Me.Label_ini_server_maxsize.Size = New System.Drawing.Size(115, 14)
        Me.Label_ini_server_maxsize.TabIndex = 10
        Me.Label_ini_server_maxsize.Text = "Verfügbarer Speicher:"
        '
        'ini_page_title
        '
        Me.ini_page_title.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_title.Location = New System.Drawing.Point(129, 27)
        Me.ini_page_title.Name = "ini_page_title"
        Me.ini_page_title.Size = New System.Drawing.Size(225, 20)
        Me.ini_page_title.TabIndex = 1
        '
        'Label_ini_page_title
        '
        Me.Label_ini_page_title.AutoSize = True
        Me.Label_ini_page_title.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_title.Location = New System.Drawing.Point(13, 30)
        Me.Label_ini_page_title.Name = "Label_ini_page_title"
        Me.Label_ini_page_title.Size = New System.Drawing.Size(84, 14)
        Me.Label_ini_page_title.TabIndex = 8
        Me.Label_ini_page_title.Text = "Homepage-Titel:"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.ini_page_kalender_text)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.ini_page_news_text)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.ini_page_kontakt_mail)
        Me.GroupBox5.Controls.Add(Me.Label_ini_page_kontakt_mail)
        Me.GroupBox5.Controls.Add(Me.ini_page_kontakt_top_text)
        Me.GroupBox5.Controls.Add(Me.Label_ini_page_kontakt_top_text)
        Me.GroupBox5.Controls.Add(Me.ini_page_bottom_text)
        Me.GroupBox5.Controls.Add(Me.Label_ini_page_bottom_text)
        Me.GroupBox5.Controls.Add(Me.ini_page_gb_top)
        Me.GroupBox5.Controls.Add(Me.ini_page_links_text)
        Me.GroupBox5.Controls.Add(Me.Label_ini_page_links_text)
        Me.GroupBox5.Controls.Add(Me.Label_ini_page_gb_top)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(577, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(368, 219)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Homepage Texte (HTML aktiv):"
        '
        'ini_page_news_text
        '
        Me.ini_page_news_text.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_news_text.Location = New System.Drawing.Point(105, 142)
        Me.ini_page_news_text.Name = "ini_page_news_text"
        Me.ini_page_news_text.Size = New System.Drawing.Size(246, 18)
        Me.ini_page_news_text.TabIndex = 40
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 14)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Aktuelles-Text:"
        '
        'ini_page_kontakt_mail
        '
        Me.ini_page_kontakt_mail.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_kontakt_mail.Location = New System.Drawing.Point(105, 118)
        Me.ini_page_kontakt_mail.Name = "ini_page_kontakt_mail"
        Me.ini_page_kontakt_mail.Size = New System.Drawing.Size(246, 18)
        Me.ini_page_kontakt_mail.TabIndex = 38
        '
        'Label_ini_page_kontakt_mail
        '
        Me.Label_ini_page_kontakt_mail.AutoSize = True
        Me.Label_ini_page_kontakt_mail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_kontakt_mail.Location = New System.Drawing.Point(13, 119)
        Me.Label_ini_page_kontakt_mail.Name = "Label_ini_page_kontakt_mail"
        Me.Label_ini_page_kontakt_mail.Size = New System.Drawing.Size(86, 14)
        Me.Label_ini_page_kontakt_mail.TabIndex = 23
        Me.Label_ini_page_kontakt_mail.Text = "Kontakt-Mailtext:"
        '
        'ini_page_kontakt_top_text
        '
        Me.ini_page_kontakt_top_text.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_kontakt_top_text.Location = New System.Drawing.Point(105, 94)
        Me.ini_page_kontakt_top_text.Name = "ini_page_kontakt_top_text"
        Me.ini_page_kontakt_top_text.Size = New System.Drawing.Size(246, 18)
        Me.ini_page_kontakt_top_text.TabIndex = 37
        '
        'Label_ini_page_kontakt_top_text
        '
        Me.Label_ini_page_kontakt_top_text.AutoSize = True
        Me.Label_ini_page_kontakt_top_text.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_kontakt_top_text.Location = New System.Drawing.Point(13, 95)
        Me.Label_ini_page_kontakt_top_text.Name = "Label_ini_page_kontakt_top_text"
        Me.Label_ini_page_kontakt_top_text.Size = New System.Drawing.Size(46, 14)
        Me.Label_ini_page_kontakt_top_text.TabIndex = 21
        Me.Label_ini_page_kontakt_top_text.Text = "Kontakt:"
        '
        'ini_page_bottom_text
        '
        Me.ini_page_bottom_text.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_bottom_text.Location = New System.Drawing.Point(105, 23)
        Me.ini_page_bottom_text.Name = "ini_page_bottom_text"
        Me.ini_page_bottom_text.Size = New System.Drawing.Size(246, 18)
        Me.ini_page_bottom_text.TabIndex = 34
        '
        'Label_ini_page_bottom_text
        '
        Me.Label_ini_page_bottom_text.AutoSize = True
        Me.Label_ini_page_bottom_text.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_bottom_text.Location = New System.Drawing.Point(13, 24)
        Me.Label_ini_page_bottom_text.Name = "Label_ini_page_bottom_text"
        Me.Label_ini_page_bottom_text.Size = New System.Drawing.Size(80, 14)
        Me.Label_ini_page_bottom_text.TabIndex = 19
        Me.Label_ini_page_bottom_text.Text = "Page-Untertitel:"
        '
        'ini_page_gb_top
        '
        Me.ini_page_gb_top.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gb_top.Location = New System.Drawing.Point(105, 46)
        Me.ini_page_gb_top.Name = "ini_page_gb_top"
        Me.ini_page_gb_top.Size = New System.Drawing.Size(246, 18)
        Me.ini_page_gb_top.TabIndex = 35
        '
        'ini_page_links_text
        '
        Me.ini_page_links_text.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_links_text.Location = New System.Drawing.Point(105, 70)
        Me.ini_page_links_text.Name = "ini_page_links_text"
        Me.ini_page_links_text.Size = New System.Drawing.Size(246, 18)
        Me.ini_page_links_text.TabIndex = 36
        '
        'Label_ini_page_links_text
        '
        Me.Label_ini_page_links_text.AutoSize = True
        Me.Label_ini_page_links_text.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_links_text.Location = New System.Drawing.Point(13, 71)
        Me.Label_ini_page_links_text.Name = "Label_ini_page_links_text"
        Me.Label_ini_page_links_text.Size = New System.Drawing.Size(58, 14)
        Me.Label_ini_page_links_text.TabIndex = 14
        Me.Label_ini_page_links_text.Text = "Links Text:"
        '
        'Label_ini_page_gb_top
        '
        Me.Label_ini_page_gb_top.AutoSize = True
        Me.Label_ini_page_gb_top.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ini_page_gb_top.Location = New System.Drawing.Point(13, 47)
        Me.Label_ini_page_gb_top.Name = "Label_ini_page_gb_top"
        Me.Label_ini_page_gb_top.Size = New System.Drawing.Size(87, 14)
        Me.Label_ini_page_gb_top.TabIndex = 13
        Me.Label_ini_page_gb_top.Text = "Gästebuch-Text:"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(459, 418)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 28)
        Me.Button1.TabIndex = 39
        Me.Button1.Text = "Speichern"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Gray
        Me.Button2.Location = New System.Drawing.Point(276, 425)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(175, 21)
        Me.Button2.TabIndex = 40
        Me.Button2.Text = "Belegten Speicher neu errechnen"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(15, 418)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 12)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Speicherplatz"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.ini_page_gb_maxsite)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.ini_page_gb_mail)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.ini_page_gb_psw)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(389, 137)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(182, 99)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Gästebuch"
        '
        'ini_page_gb_maxsite
        '
        Me.ini_page_gb_maxsite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gb_maxsite.Location = New System.Drawing.Point(96, 32)
        Me.ini_page_gb_maxsite.MaxLength = 2
        Me.ini_page_gb_maxsite.Name = "ini_page_gb_maxsite"
        Me.ini_page_gb_maxsite.Size = New System.Drawing.Size(76, 20)
        Me.ini_page_gb_maxsite.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(93, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 14)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Eintr. auf Seite:"
        '
        'ini_page_gb_mail
        '
        Me.ini_page_gb_mail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gb_mail.Location = New System.Drawing.Point(9, 70)
        Me.ini_page_gb_mail.Name = "ini_page_gb_mail"
        Me.ini_page_gb_mail.Size = New System.Drawing.Size(163, 20)
        Me.ini_page_gb_mail.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 14)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Antwortsmail bei Eintrag:"
        '
        'ini_page_gb_psw
        '
        Me.ini_page_gb_psw.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_gb_psw.Location = New System.Drawing.Point(9, 32)
        Me.ini_page_gb_psw.MaxLength = 30
        Me.ini_page_gb_psw.Name = "ini_page_gb_psw"
        Me.ini_page_gb_psw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ini_page_gb_psw.Size = New System.Drawing.Size(81, 20)
        Me.ini_page_gb_psw.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 14)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Passwort:"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.ini_page_autocontent_site)
        Me.GroupBox7.Controls.Add(Me.ini_page_autocontent_siteset)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.ini_page_autocontent)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(577, 242)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(182, 172)
        Me.GroupBox7.TabIndex = 41
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Auto-Content:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 14)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Seiten einstellen:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(165, 14)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Felder: (webname|Feldname;w..)"
        '
        'ini_page_autocontent_site
        '
        Me.ini_page_autocontent_site.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ini_page_autocontent_site.FormattingEnabled = True
        Me.ini_page_autocontent_site.Location = New System.Drawing.Point(12, 92)
        Me.ini_page_autocontent_site.Name = "ini_page_autocontent_site"
        Me.ini_page_autocontent_site.Size = New System.Drawing.Size(160, 22)
        Me.ini_page_autocontent_site.TabIndex = 38
        '
        'ini_page_autocontent_siteset
        '
        Me.ini_page_autocontent_siteset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_autocontent_siteset.Location = New System.Drawing.Point(12, 140)
        Me.ini_page_autocontent_siteset.Name = "ini_page_autocontent_siteset"
        Me.ini_page_autocontent_siteset.Size = New System.Drawing.Size(160, 20)
        Me.ini_page_autocontent_siteset.TabIndex = 37
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 14)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Benutzte Seiten: (seite1;seite2;..)"
        '
        'ini_page_autocontent
        '
        Me.ini_page_autocontent.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_autocontent.Location = New System.Drawing.Point(12, 44)
        Me.ini_page_autocontent.Name = "ini_page_autocontent"
        Me.ini_page_autocontent.Size = New System.Drawing.Size(160, 20)
        Me.ini_page_autocontent.TabIndex = 36
        '
        'ini_page_kalender_text
        '
        Me.ini_page_kalender_text.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_kalender_text.Location = New System.Drawing.Point(105, 166)
        Me.ini_page_kalender_text.Name = "ini_page_kalender_text"
        Me.ini_page_kalender_text.Size = New System.Drawing.Size(246, 18)
        Me.ini_page_kalender_text.TabIndex = 42
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 167)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 14)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Kalender-Text"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.abteilung_auswahl)
        Me.GroupBox8.Controls.Add(Me.ini_page_kalender_X)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.ini_page_kalender_ruhe)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(765, 242)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(180, 172)
        Me.GroupBox8.TabIndex = 42
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Kalender:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(9, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 14)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "Abteilung wählen"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(11, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 14)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "Name der Abteilung"
        '
        'abteilung_auswahl
        '
        Me.abteilung_auswahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.abteilung_auswahl.FormattingEnabled = True
        Me.abteilung_auswahl.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.abteilung_auswahl.Location = New System.Drawing.Point(12, 92)
        Me.abteilung_auswahl.Name = "abteilung_auswahl"
        Me.abteilung_auswahl.Size = New System.Drawing.Size(160, 22)
        Me.abteilung_auswahl.TabIndex = 38
        '
        'ini_page_kalender_X
        '
        Me.ini_page_kalender_X.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_kalender_X.Location = New System.Drawing.Point(12, 140)
        Me.ini_page_kalender_X.Name = "ini_page_kalender_X"
        Me.ini_page_kalender_X.Size = New System.Drawing.Size(160, 20)
        Me.ini_page_kalender_X.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 14)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Ruhetage: (1, 2, ..., 7)"
        '
        'ini_page_kalender_ruhe
        '
        Me.ini_page_kalender_ruhe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ini_page_kalender_ruhe.Location = New System.Drawing.Point(12, 44)
        Me.ini_page_kalender_ruhe.Name = "ini_page_kalender_ruhe"
        Me.ini_page_kalender_ruhe.Size = New System.Drawing.Size(160, 20)
        Me.ini_page_kalender_ruhe.TabIndex = 36
        '
        'frm_serverset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg
        Me.ClientSize = New System.Drawing.Size(959, 455)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frm_serverset"
        Me.Text = "Allgemeine Homepage Einstellungen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ini_page_counter_online As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_counter_total As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_counter_onlinemax As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_counter_daymax As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_counter_yesterday As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_counter_today As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_ini_page_gallery_alben_y As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_menu As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_gallery_alben_3D As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_gallery_alben_x As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_alben_x As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_alben_y As System.Windows.Forms.TextBox
    Friend WithEvents ini_page_gallery_alben_3dsize As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_alben_size As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ini_page_gallery_images_size As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_images_size As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_images_y As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_images_y As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_images_x As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_images_x As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_images_title As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_images_title As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_images_desc As System.Windows.Forms.CheckBox
    Friend WithEvents ini_page_gallery_images_showsize As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_images_showsize As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ini_page_title As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_title As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_alben_text As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_gallery_alben_text As System.Windows.Forms.Label
    Friend WithEvents ini_page_kontakt_inhaber As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_kontakt_inhaber As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ini_server_maxsize As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_server_maxsize As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ini_page_kontakt_mail As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_kontakt_mail As System.Windows.Forms.Label
    Friend WithEvents ini_page_kontakt_top_text As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_kontakt_top_text As System.Windows.Forms.Label
    Friend WithEvents ini_page_bottom_text As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_bottom_text As System.Windows.Forms.Label
    Friend WithEvents ini_page_gb_top As System.Windows.Forms.TextBox
    Friend WithEvents ini_page_links_text As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_links_text As System.Windows.Forms.Label
    Friend WithEvents Label_ini_page_gb_top As System.Windows.Forms.Label
    Friend WithEvents ini_page_name As System.Windows.Forms.TextBox
    Friend WithEvents Label_ini_page_name As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_alben_size As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ini_page_mail As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ini_page_gb_mail As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ini_page_gb_psw As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ini_page_gallery_alben_3dhex As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ini_page_url As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ini_page_gb_maxsite As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ini_page_news_text As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ini_page_autocontent_site As System.Windows.Forms.ComboBox
    Friend WithEvents ini_page_autocontent_siteset As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ini_page_autocontent As System.Windows.Forms.TextBox
    Friend WithEvents ini_page_kalender_text As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents abteilung_auswahl As System.Windows.Forms.ComboBox
    Friend WithEvents ini_page_kalender_X As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ini_page_kalender_ruhe As System.Windows.Forms.TextBox
End Class
