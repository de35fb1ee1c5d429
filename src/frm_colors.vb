''' <summary>
''' Colour dialog: each swatch click stores its colour in variabels.color_select and closes. The
''' store always comes before Close, so the value is in place once the dialog has gone.
''' </summary>
Public Class frm_colors
    ''' <summary>
    ''' Clears the stored choice before closing, so an earlier pick does not outlast a dismissal.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Assigning Nothing gives color_select its type's default value, so a caller reading it
        ' after Close can tell a dismissal from any swatch colour.
        variabels.color_select = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every swatch handler below has this same two-step form. A new swatch needs its own button
    ''' and a handler that assigns a Color before it calls Close.
    ''' </summary>
    Private Sub col_Black_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Black.Click
        variabels.color_select = Color.Black
        Me.Close()
    End Sub

    Private Sub col_Gray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Gray.Click
        ' Gray is ARGB 128,128,128, while Silver below is the lighter 192,192,192, so these two
        ' names run opposite to their shades.
        variabels.color_select = Color.Gray
        Me.Close()
    End Sub

    Private Sub col_Silver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Silver.Click
        variabels.color_select = Color.Silver
        Me.Close()
    End Sub

    Private Sub col_White_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_White.Click
        variabels.color_select = Color.White
        Me.Close()
    End Sub

    Private Sub col_Yellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Yellow.Click
        variabels.color_select = Color.Yellow
        Me.Close()
    End Sub

    Private Sub col_Gold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Gold.Click
        ' Gold (255,215,0) and Orange (255,165,0) differ only in the green channel.
        variabels.color_select = Color.Gold
        Me.Close()
    End Sub

    Private Sub col_Orange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Orange.Click
        variabels.color_select = Color.Orange
        Me.Close()
    End Sub

    Private Sub col_Red_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Red.Click
        variabels.color_select = Color.Red
        Me.Close()
    End Sub

    Private Sub col_Plum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Plum.Click
        variabels.color_select = Color.Plum
        Me.Close()
    End Sub

    Private Sub col_Blue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Blue.Click
        variabels.color_select = Color.Blue
        Me.Close()
    End Sub

    Private Sub col_Cyan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Cyan.Click
        variabels.color_select = Color.Cyan
        Me.Close()
    End Sub

    Private Sub col_Lime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Lime.Click
        ' Lime is full green (0,255,0), while Green below is the darker 0,128,0.
        variabels.color_select = Color.Lime
        Me.Close()
    End Sub

    Private Sub col_Green_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles col_Green.Click
        variabels.color_select = Color.Green
        Me.Close()
    End Sub

    ''' <summary>
    ''' The icon is read on every load, so the dialog takes whatever icon frm_login carries at that
    ''' moment.
    ''' </summary>
    Private Sub frm_colors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Takes the icon from frm_login's default instance.
        Me.Icon = frm_login.Icon
    End Sub
End Class
