<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_news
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
        Me.ComboEntries = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Title = New System.Windows.Forms.TextBox()
        Me.Button_B = New System.Windows.Forms.Button()
        Me.Button_I = New System.Windows.Forms.Button()
        Me.Button_U = New System.Windows.Forms.Button()
        Me.Button_Color = New System.Windows.Forms.Button()
        Me.Button_Size = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboEntries)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox_Title)
        Me.GroupBox1.Controls.Add(Me.Button_B)
        Me.GroupBox1.Controls.Add(Me.Button_I)
        Me.GroupBox1.Controls.Add(Me.Button_U)
        Me.GroupBox1.Controls.Add(Me.Button_Color)
        Me.GroupBox1.Controls.Add(Me.Button_Size)
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 380)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Automatik-Funktion verwalten:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 25)
        Me.Label1.Text = "Wähle einen Eintrag aus:"
        Me.Label1.Name = "Label1"
        '
        'ComboEntries
        '
        Me.ComboEntries.Location = New System.Drawing.Point(22, 42)
        Me.ComboEntries.Size = New System.Drawing.Size(250, 22)
        Me.ComboEntries.TabIndex = 1
        Me.ComboEntries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboEntries.Name = "ComboEntries"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 72)
        Me.Label2.Text = "Titel:"
        Me.Label2.Name = "Label2"
        '
        'TextBox_Title
        '
        Me.TextBox_Title.Location = New System.Drawing.Point(22, 89)
        Me.TextBox_Title.Size = New System.Drawing.Size(420, 20)
        Me.TextBox_Title.TabIndex = 2
        Me.TextBox_Title.Name = "TextBox_Title"
        '
        'Button_B
        '
        Me.Button_B.Location = New System.Drawing.Point(22, 117)
        Me.Button_B.Size = New System.Drawing.Size(28, 28)
        Me.Button_B.Image = My.Resources.Resources.format_b
        Me.Button_B.Name = "Button_B"
        Me.Button_B.UseVisualStyleBackColor = True
        '
        'Button_I
        '
        Me.Button_I.Location = New System.Drawing.Point(54, 117)
        Me.Button_I.Size = New System.Drawing.Size(28, 28)
        Me.Button_I.Image = My.Resources.Resources.format_i
        Me.Button_I.Name = "Button_I"
        Me.Button_I.UseVisualStyleBackColor = True
        '
        'Button_U
        '
        Me.Button_U.Location = New System.Drawing.Point(86, 117)
        Me.Button_U.Size = New System.Drawing.Size(28, 28)
        Me.Button_U.Image = My.Resources.Resources.format_u
        Me.Button_U.Name = "Button_U"
        Me.Button_U.UseVisualStyleBackColor = True
        '
        'Button_Color
        '
        Me.Button_Color.Location = New System.Drawing.Point(118, 117)
        Me.Button_Color.Size = New System.Drawing.Size(28, 28)
        Me.Button_Color.Image = My.Resources.Resources.format_color
        Me.Button_Color.Name = "Button_Color"
        Me.Button_Color.UseVisualStyleBackColor = True
        '
        'Button_Size
        '
        Me.Button_Size.Location = New System.Drawing.Point(150, 117)
        Me.Button_Size.Size = New System.Drawing.Size(28, 28)
        Me.Button_Size.Image = My.Resources.Resources.format_size
        Me.Button_Size.Name = "Button_Size"
        Me.Button_Size.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(22, 150)
        Me.RichTextBox1.Size = New System.Drawing.Size(420, 180)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Black
        Me.RichTextBox1.Name = "RichTextBox1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(22, 340)
        Me.Button2.Size = New System.Drawing.Size(96, 25)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Löschen"
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Enabled = False
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(346, 337)
        Me.Button1.Size = New System.Drawing.Size(96, 28)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Speichern"
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_news
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg
        Me.ClientSize = New System.Drawing.Size(484, 404)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frm_news"
        Me.Text = "Automatik-Funktion verwalten"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboEntries As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Title As System.Windows.Forms.TextBox
    Friend WithEvents Button_B As System.Windows.Forms.Button
    Friend WithEvents Button_I As System.Windows.Forms.Button
    Friend WithEvents Button_U As System.Windows.Forms.Button
    Friend WithEvents Button_Color As System.Windows.Forms.Button
    Friend WithEvents Button_Size As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
