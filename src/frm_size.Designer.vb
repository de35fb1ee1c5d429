<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_size
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label9 = New System.Windows.Forms.Label
        Me.size_24 = New System.Windows.Forms.Label
        Me.size_20 = New System.Windows.Forms.Label
        Me.size_18 = New System.Windows.Forms.Label
        Me.size_14 = New System.Windows.Forms.Label
        Me.size_12 = New System.Windows.Forms.Label
        Me.size_10 = New System.Windows.Forms.Label
        Me.size_8 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(127, 14)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Größen von 8pt bis 24pt."
        '
        'size_24
        '
        Me.size_24.AutoSize = True
        Me.size_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.size_24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.size_24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.size_24.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.size_24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.size_24.Location = New System.Drawing.Point(257, 36)
        Me.size_24.Name = "size_24"
        Me.size_24.Size = New System.Drawing.Size(55, 38)
        Me.size_24.TabIndex = 19
        Me.size_24.Text = "aA"
        Me.size_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'size_20
        '
        Me.size_20.AutoSize = True
        Me.size_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.size_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.size_20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.size_20.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.size_20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.size_20.Location = New System.Drawing.Point(201, 36)
        Me.size_20.Name = "size_20"
        Me.size_20.Size = New System.Drawing.Size(50, 34)
        Me.size_20.TabIndex = 18
        Me.size_20.Text = "aA"
        Me.size_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'size_18
        '
        Me.size_18.AutoSize = True
        Me.size_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.size_18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.size_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.size_18.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.size_18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.size_18.Location = New System.Drawing.Point(153, 36)
        Me.size_18.Name = "size_18"
        Me.size_18.Size = New System.Drawing.Size(42, 29)
        Me.size_18.TabIndex = 17
        Me.size_18.Text = "aA"
        Me.size_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'size_14
        '
        Me.size_14.AutoSize = True
        Me.size_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.size_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.size_14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.size_14.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.size_14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.size_14.Location = New System.Drawing.Point(112, 36)
        Me.size_14.Name = "size_14"
        Me.size_14.Size = New System.Drawing.Size(35, 24)
        Me.size_14.TabIndex = 16
        Me.size_14.Text = "aA"
        Me.size_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'size_12
        '
        Me.size_12.AutoSize = True
        Me.size_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.size_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.size_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.size_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.size_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.size_12.Location = New System.Drawing.Point(76, 36)
        Me.size_12.Name = "size_12"
        Me.size_12.Size = New System.Drawing.Size(30, 20)
        Me.size_12.TabIndex = 15
        Me.size_12.Text = "aA"
        Me.size_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'size_10
        '
        Me.size_10.AutoSize = True
        Me.size_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.size_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.size_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.size_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.size_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.size_10.Location = New System.Drawing.Point(44, 36)
        Me.size_10.Name = "size_10"
        Me.size_10.Size = New System.Drawing.Size(26, 18)
        Me.size_10.TabIndex = 14
        Me.size_10.Text = "aA"
        Me.size_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'size_8
        '
        Me.size_8.AutoSize = True
        Me.size_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.size_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.size_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.size_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.size_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.size_8.Location = New System.Drawing.Point(15, 36)
        Me.size_8.Name = "size_8"
        Me.size_8.Size = New System.Drawing.Size(23, 16)
        Me.size_8.TabIndex = 13
        Me.size_8.Text = "aA"
        Me.size_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(242, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Schließen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 14)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Wählen Sie eine Schriftgröße aus:"
        '
        'frm_size
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg
        Me.ClientSize = New System.Drawing.Size(319, 87)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.size_24)
        Me.Controls.Add(Me.size_20)
        Me.Controls.Add(Me.size_18)
        Me.Controls.Add(Me.size_14)
        Me.Controls.Add(Me.size_12)
        Me.Controls.Add(Me.size_10)
        Me.Controls.Add(Me.size_8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frm_size"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Schriftgröße ändern..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents size_24 As System.Windows.Forms.Label
    Friend WithEvents size_20 As System.Windows.Forms.Label
    Friend WithEvents size_18 As System.Windows.Forms.Label
    Friend WithEvents size_14 As System.Windows.Forms.Label
    Friend WithEvents size_12 As System.Windows.Forms.Label
    Friend WithEvents size_10 As System.Windows.Forms.Label
    Friend WithEvents size_8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
