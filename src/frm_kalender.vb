''' <summary>
''' Shows a calendar page from the configured server in an embedded browser, loaded when the form
''' opens, and brings frm_select back into view when it closes.
''' </summary>
Public Class frm_kalender

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub

    Private Sub frm_kalender_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_select.Show()
    End Sub

    Private Sub frm_kalender_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' user_domainpath is joined straight onto the host, so it must be empty or begin with "/".
        WebBrowser1.Url = New Uri("http://" & user_domain & user_domainpath & "/awk.php?mode=kalender")
    End Sub
End Class
