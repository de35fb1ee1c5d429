''' <summary>
''' Lets the user pick one of seven fixed font sizes: each size button writes its number into
''' font_size, which is declared outside this class, then closes the form, so the chosen value
''' outlives the dialog.
''' </summary>
Public Class frm_size
    Private Sub size_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles size_8.Click
        ' Every size handler assigns before calling Close, so font_size already holds the new
        ' number, 8 here, when the form shuts.
        font_size = 8
        Me.Close()
    End Sub

    Private Sub size_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles size_10.Click
        font_size = 10
        Me.Close()
    End Sub

    Private Sub size_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles size_12.Click
        font_size = 12
        Me.Close()
    End Sub

    Private Sub size_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles size_14.Click
        font_size = 14
        Me.Close()
    End Sub

    Private Sub size_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles size_18.Click
        font_size = 18
        Me.Close()
    End Sub

    Private Sub size_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles size_20.Click
        font_size = 20
        Me.Close()
    End Sub
    Private Sub size_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles size_24.Click
        font_size = 24
        Me.Close()
    End Sub

    Private Sub frm_size_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reuses the icon of frm_login's default instance so this dialog shows the same icon.
        Me.Icon = frm_login.Icon
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes without assigning font_size, so it keeps whatever value it held before this
        ' dialog opened.
        Me.Close()
    End Sub

End Class
