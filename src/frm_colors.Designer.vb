<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_colors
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.col_Black = New System.Windows.Forms.Label
        Me.col_Gray = New System.Windows.Forms.Label
        Me.col_Silver = New System.Windows.Forms.Label
        Me.col_White = New System.Windows.Forms.Label
        Me.col_Yellow = New System.Windows.Forms.Label
        Me.col_Gold = New System.Windows.Forms.Label
        Me.col_Orange = New System.Windows.Forms.Label
        Me.col_Red = New System.Windows.Forms.Label
        Me.col_Plum = New System.Windows.Forms.Label
        Me.col_Blue = New System.Windows.Forms.Label
        Me.col_Cyan = New System.Windows.Forms.Label
        Me.col_Lime = New System.Windows.Forms.Label
        Me.col_Green = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Wählen sie eine Farbe aus:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(216, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Schließen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'col_Black
        '
        Me.col_Black.AutoSize = True
        Me.col_Black.BackColor = System.Drawing.Color.Black
        Me.col_Black.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Black.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Black.Location = New System.Drawing.Point(15, 42)
        Me.col_Black.Name = "col_Black"
        Me.col_Black.Size = New System.Drawing.Size(15, 15)
        Me.col_Black.TabIndex = 3
        Me.col_Black.Text = "  "
        '
        'col_Gray
        '
        Me.col_Gray.AutoSize = True
        Me.col_Gray.BackColor = System.Drawing.Color.Gray
        Me.col_Gray.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Gray.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Gray.Location = New System.Drawing.Point(36, 42)
        Me.col_Gray.Name = "col_Gray"
        Me.col_Gray.Size = New System.Drawing.Size(15, 15)
        Me.col_Gray.TabIndex = 4
        Me.col_Gray.Text = "  "
        '
        'col_Silver
        '
        Me.col_Silver.AutoSize = True
        Me.col_Silver.BackColor = System.Drawing.Color.Silver
        Me.col_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Silver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Silver.Location = New System.Drawing.Point(58, 42)
        Me.col_Silver.Name = "col_Silver"
        Me.col_Silver.Size = New System.Drawing.Size(15, 15)
        Me.col_Silver.TabIndex = 5
        Me.col_Silver.Text = "  "
        '
        'col_White
        '
        Me.col_White.AutoSize = True
        Me.col_White.BackColor = System.Drawing.Color.White
        Me.col_White.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_White.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_White.Location = New System.Drawing.Point(80, 42)
        Me.col_White.Name = "col_White"
        Me.col_White.Size = New System.Drawing.Size(15, 15)
        Me.col_White.TabIndex = 6
        Me.col_White.Text = "  "
        '
        'col_Yellow
        '
        Me.col_Yellow.AutoSize = True
        Me.col_Yellow.BackColor = System.Drawing.Color.Yellow
        Me.col_Yellow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Yellow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Yellow.Location = New System.Drawing.Point(102, 42)
        Me.col_Yellow.Name = "col_Yellow"
        Me.col_Yellow.Size = New System.Drawing.Size(15, 15)
        Me.col_Yellow.TabIndex = 7
        Me.col_Yellow.Text = "  "
        '
        'col_Gold
        '
        Me.col_Gold.AutoSize = True
        Me.col_Gold.BackColor = System.Drawing.Color.Gold
        Me.col_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Gold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Gold.Location = New System.Drawing.Point(124, 42)
        Me.col_Gold.Name = "col_Gold"
        Me.col_Gold.Size = New System.Drawing.Size(15, 15)
        Me.col_Gold.TabIndex = 8
        Me.col_Gold.Text = "  "
        '
        'col_Orange
        '
        Me.col_Orange.AutoSize = True
        Me.col_Orange.BackColor = System.Drawing.Color.Orange
        Me.col_Orange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Orange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Orange.Location = New System.Drawing.Point(145, 42)
        Me.col_Orange.Name = "col_Orange"
        Me.col_Orange.Size = New System.Drawing.Size(15, 15)
        Me.col_Orange.TabIndex = 9
        Me.col_Orange.Text = "  "
        '
        'col_Red
        '
        Me.col_Red.AutoSize = True
        Me.col_Red.BackColor = System.Drawing.Color.Red
        Me.col_Red.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Red.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Red.Location = New System.Drawing.Point(166, 42)
        Me.col_Red.Name = "col_Red"
        Me.col_Red.Size = New System.Drawing.Size(15, 15)
        Me.col_Red.TabIndex = 10
        Me.col_Red.Text = "  "
        '
        'col_Plum
        '
        Me.col_Plum.AutoSize = True
        Me.col_Plum.BackColor = System.Drawing.Color.Plum
        Me.col_Plum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Plum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Plum.Location = New System.Drawing.Point(186, 42)
        Me.col_Plum.Name = "col_Plum"
        Me.col_Plum.Size = New System.Drawing.Size(15, 15)
        Me.col_Plum.TabIndex = 11
        Me.col_Plum.Text = "  "
        '
        'col_Blue
        '
        Me.col_Blue.AutoSize = True
        Me.col_Blue.BackColor = System.Drawing.Color.Blue
        Me.col_Blue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Blue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Blue.Location = New System.Drawing.Point(207, 42)
        Me.col_Blue.Name = "col_Blue"
        Me.col_Blue.Size = New System.Drawing.Size(15, 15)
        Me.col_Blue.TabIndex = 12
        Me.col_Blue.Text = "  "
        '
        'col_Cyan
        '
        Me.col_Cyan.AutoSize = True
        Me.col_Cyan.BackColor = System.Drawing.Color.Cyan
        Me.col_Cyan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Cyan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Cyan.Location = New System.Drawing.Point(228, 42)
        Me.col_Cyan.Name = "col_Cyan"
        Me.col_Cyan.Size = New System.Drawing.Size(15, 15)
        Me.col_Cyan.TabIndex = 13
        Me.col_Cyan.Text = "  "
        '
        'col_Lime
        '
        Me.col_Lime.AutoSize = True
        Me.col_Lime.BackColor = System.Drawing.Color.Lime
        Me.col_Lime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Lime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Lime.Location = New System.Drawing.Point(250, 42)
        Me.col_Lime.Name = "col_Lime"
        Me.col_Lime.Size = New System.Drawing.Size(15, 15)
        Me.col_Lime.TabIndex = 14
        Me.col_Lime.Text = "  "
        '
        'col_Green
        '
        Me.col_Green.AutoSize = True
        Me.col_Green.BackColor = System.Drawing.Color.Green
        Me.col_Green.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.col_Green.Cursor = System.Windows.Forms.Cursors.Hand
        Me.col_Green.Location = New System.Drawing.Point(271, 42)
        Me.col_Green.Name = "col_Green"
        Me.col_Green.Size = New System.Drawing.Size(15, 15)
        Me.col_Green.TabIndex = 15
        Me.col_Green.Text = "  "
        '
        'frm_colors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg
        Me.ClientSize = New System.Drawing.Size(294, 64)
        Me.Controls.Add(Me.col_Green)
        Me.Controls.Add(Me.col_Lime)
        Me.Controls.Add(Me.col_Cyan)
        Me.Controls.Add(Me.col_Blue)
        Me.Controls.Add(Me.col_Plum)
        Me.Controls.Add(Me.col_Red)
        Me.Controls.Add(Me.col_Orange)
        Me.Controls.Add(Me.col_Gold)
        Me.Controls.Add(Me.col_Yellow)
        Me.Controls.Add(Me.col_White)
        Me.Controls.Add(Me.col_Silver)
        Me.Controls.Add(Me.col_Gray)
        Me.Controls.Add(Me.col_Black)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frm_colors"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Farbe auswählen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents col_Black As System.Windows.Forms.Label
    Friend WithEvents col_Gray As System.Windows.Forms.Label
    Friend WithEvents col_Silver As System.Windows.Forms.Label
    Friend WithEvents col_White As System.Windows.Forms.Label
    Friend WithEvents col_Yellow As System.Windows.Forms.Label
    Friend WithEvents col_Gold As System.Windows.Forms.Label
    Friend WithEvents col_Orange As System.Windows.Forms.Label
    Friend WithEvents col_Red As System.Windows.Forms.Label
    Friend WithEvents col_Plum As System.Windows.Forms.Label
    Friend WithEvents col_Blue As System.Windows.Forms.Label
    Friend WithEvents col_Cyan As System.Windows.Forms.Label
    Friend WithEvents col_Lime As System.Windows.Forms.Label
    Friend WithEvents col_Green As System.Windows.Forms.Label
End Class
