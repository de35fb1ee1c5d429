Public Class frm_bausteine
    ' Variablen
    Private action As String ' pdf, bild, etc
    ''' <summary>
    ''' Counts Timer1 polling attempts and is sent with each poll; reset to 0 on Load and after a
    ''' successful reply.
    ''' </summary>
    Private versuch As Integer = 0
    Private finish_thumbimage As String
    Private Sub frm_bausteine_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops polling so Timer1_Tick no longer fires while the form closes.
        Timer1.Enabled = False
    End Sub

    Private Sub frm_bausteine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The thumbnail option starts unchecked and disabled; only the image branch below enables
        ' it.
        CheckImage.Checked = False
        awk_addr = "awk.example"
        versuch = 0
        Me.Icon = frm_login.Icon
        CheckImage.Enabled = False
        If explode_end(".", frm_inhalte.TextBox1.Text) = "pdf" Then
            action = "pdf1"
            TextBox1.Text = "PDF anzeigen"
            GroupBox1.Text = "PDF-Datei einbetten"
        ElseIf explode_end(".", frm_inhalte.TextBox1.Text) = "jpg" Or explode_end(".", frm_inhalte.TextBox1.Text) = "gif" Or explode_end(".", frm_inhalte.TextBox1.Text) = "png" Then
            action = "bild"
            GroupBox1.Text = "Bild (JPG, GIF, PNG) einbetten"
            TextBox1.Text = "Bild anzeigen"
            ' Size choices run from 50 to 600 in steps of 50; Button2 refuses to start polling
            ' until one is chosen.
            ComboBox1.Items.Clear()
            ComboBox1.Items.Add("50")
            ComboBox1.Items.Add("100")
            ComboBox1.Items.Add("150")
            ComboBox1.Items.Add("200")
            ComboBox1.Items.Add("250")
            ComboBox1.Items.Add("300")
            ComboBox1.Items.Add("350")
            ComboBox1.Items.Add("400")
            ComboBox1.Items.Add("450")
            ComboBox1.Items.Add("500")
            ComboBox1.Items.Add("550")
            ComboBox1.Items.Add("600")
            CheckImage.Enabled = True
        ElseIf explode_end(".", frm_inhalte.TextBox1.Text) = "doc" Or explode_end(".", frm_inhalte.TextBox1.Text) = "docx" Then
            action = "doc"
            TextBox1.Text = "Word-Datei anzeigen"
            GroupBox1.Text = "Word-Datei einbetten"
        ElseIf explode_end(".", frm_inhalte.TextBox1.Text) = "xls" Or explode_end(".", frm_inhalte.TextBox1.Text) = "xlsx" Then
            action = "xls"
            TextBox1.Text = "Excel-Datei anzeigen"
            GroupBox1.Text = "Excel-Datei einbetten"
        ElseIf explode_end(".", frm_inhalte.TextBox1.Text) = "txt" Or explode_end(".", frm_inhalte.TextBox1.Text) = "log" Then
            action = "txt"
            TextBox1.Text = "Text-Datei anzeigen"
            GroupBox1.Text = "Text-Datei einbetten"
        ElseIf explode_end(".", frm_inhalte.TextBox1.Text) = "ppt" Or explode_end(".", frm_inhalte.TextBox1.Text) = "pps" Or explode_end(".", frm_inhalte.TextBox1.Text) = "ppsx" Or explode_end(".", frm_inhalte.TextBox1.Text) = "pptx" Then
            action = "ppt"
            TextBox1.Text = "PowerPoint-Datei anzeigen"
            GroupBox1.Text = "PowerPoint einbetten"
        Else
            ' No branch matched, so action stays unset and the form is closed.
            MsgBox("Für diese Datei ist kein Baustein festgelegt!", MsgBoxStyle.Critical)
            Me.Close()
        End If
        ' Loads the first preview with the default link text set above.
        MakeHTML()
    End Sub
    ''' <summary>
    ''' intver defaults to Nothing, which for an Integer is 0, so plain calls send "&amp;versuch=0"
    ''' and never add thumbimg; MakeHTML(1) after a success sends
    ''' "&amp;thumbimg=&lt;reply&gt;&amp;versuch=1".
    ''' </summary>
    Private Function MakeHTML(Optional ByVal intver As Integer = Nothing)
        Dim ver As String = ""
        If finish_thumbimage <> "" And intver = 1 Then
            ver = "&thumbimg=" & Me.finish_thumbimage
        End If
        ' Only linktext and datei go through UrlEncode; action and the thumbimg value are appended
        ' as they are.
        WebBrowser1.Url = New System.Uri("http://" & awk_addr & "/post.php?mode=bausteine&action=" & action & ver & "&versuch=" & intver & "&linktext=" & UrlEncode(TextBox1.Text) & "&datei=" & UrlEncode(frm_inhalte.TextBox1.Text))
        ' Declared without a return type, so it returns True as Object; no caller uses the value.
        Return True
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The clipboard is emptied before either path, so a failed copy leaves it empty.
        Clipboard.Clear()
        Dim paramImage As String = ""
        If CheckImage.Checked = True Then
            Dim val3d As Integer = 0
            If CheckBox1.Checked = True Then
                val3d = 1
            End If
            ' Example: size 200 with CheckBox1 checked gives "&size=200&3d=1".
            paramImage = "&size=" & ComboBox1.Text & "&3d=" & val3d & ""

            Dim result As String = ""
            Try
                ' The file path is "content/b/" plus frm_inhalte.ListImg.Text, not the file name
                ' from TextBox1.
                result = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=create_thumbimage_ok&versuch=" & paramImage & "&linktext=" & UrlEncode(TextBox1.Text) & "&datei=" & UrlEncode("content/b/" & frm_inhalte.ListImg.Text))
            Catch
                ' Any exception is treated as an empty reply, which changes nothing on screen.
                result = ""
            End Try

            If InStr(result, "http://") <> 0 Then
                Timer1.Enabled = False
                Me.finish_thumbimage = result
                MakeHTML(1)
                ' Disabling the form and copying on a TimerImageOK tick gives WebBrowser1 at least
                ' one timer interval to load the MakeHTML(1) page before it is selected.
                Me.Enabled = False
                Me.Cursor = Cursors.WaitCursor
                TimerImageOK.Enabled = True
            ElseIf result <> "" Then
                ' A reply without a URL is shown in the browser as HTML, for example a message
                ' from the server.
                WebBrowser1.DocumentText = result
            End If
        Else
            Try
                ' Errors from selecting or copying are swallowed, so the form stays open and
                ' nothing is reported.
                WebBrowser1.Document.ExecCommand("SelectAll", False, DBNull.Value)
                WebBrowser1.Document.ExecCommand("Copy", False, DBNull.Value)
                MsgBox("Ihr Dokument ist in Zwischenablage!" & vbNewLine & "Sie brauchen es nur noch in NVU einfügen.", MsgBoxStyle.Information, "Dokument kopiert")
                Me.Close()
            Catch
            End Try
        End If
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter rebuilds the preview with the edited link text; other keys only change the text
        ' box.
        If e.KeyCode = Keys.Enter Then
            MakeHTML()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComboBox1.Text <> "" Then
            ' Timer1 does the polling; each tick sends one request until a URL comes back.
            Timer1.Enabled = True
            WebBrowser1.DocumentText = "Bitte warten ..."
            Me.Cursor = Cursors.WaitCursor
        Else
            MsgBox("Sie haben keine Größe ausgewählt!", MsgBoxStyle.Exclamation, "Fehler")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Incremented before the request, so the first poll sends versuch=1.
        versuch = versuch + 1
        Dim paramImage As String = ""
        If CheckImage.Checked = True Then
            Dim val3d As Integer = 0

            If CheckBox1.Checked = True Then
                val3d = 1
            End If
            paramImage = "&size=" & ComboBox1.Text & "&3d=" & val3d & ""
        End If
        Dim result As String = ""
        Try
            result = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=create_thumbimage&versuch=" & versuch & paramImage & "&linktext=" & UrlEncode(TextBox1.Text) & "&datei=" & UrlEncode("content/b/" & frm_inhalte.ListImg.Text))
        Catch
            result = ""
        End Try

        ' On success, polling stops and the counter resets; otherwise Timer1 stays enabled and the
        ' next tick tries again.
        If InStr(result, "http://") <> 0 Then
            Timer1.Enabled = False
            Me.finish_thumbimage = result
            Me.Cursor = Cursors.Default
            versuch = 0
            MakeHTML(1)
        ElseIf result <> "" Then
            WebBrowser1.DocumentText = result
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckImage.CheckedChanged
        ' The size list, its label and Button2 are visible only while the thumbnail option is
        ' checked.
        If CheckImage.Checked = True Then
            ComboBox1.Visible = True
            Label2.Visible = True
            Button2.Visible = True
        Else
            ComboBox1.Visible = False
            Label2.Visible = False
            Button2.Visible = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MakeHTML()
    End Sub

    Private Sub TimerImageOK_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerImageOK.Tick
        ' Copies whatever WebBrowser1 holds when the tick fires, then re-enables the form and
        ' closes it.
        Me.WebBrowser1.Document.ExecCommand("SelectAll", False, DBNull.Value)
        Me.WebBrowser1.Document.ExecCommand("Copy", False, DBNull.Value)
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        TimerImageOK.Enabled = False
        MsgBox("Ihr Bild ist in Zwischenablage!" & vbNewLine & "Sie brauchen es nur noch in NVU einfügen.", MsgBoxStyle.Information, "Dokument kopiert")
        Me.Close()
    End Sub
End Class
