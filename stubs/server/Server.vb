' Stand-in for the product's own server side, which can't be had here: the portal at
' http://awk.example/ (post.php, dl.php, manual.php) and the user's site at http://localhost/awk/
' (awk.php and its plain files), as shared/site-protocol.md lists. Every answer is computed from
' the files under the folder given as first argument (portal/ and www/awk/, a copy of
' stubs/data), and writes change those files. FTP on the same www/ folder is pyftpdlib's.
Imports System.Net
Imports System.Web

Module Server
    Dim portal As String
    Dim www As String
    Dim site As String
    ReadOnly utf8 As New UTF8Encoding(False)

    Sub Main(ByVal args() As String)
        portal = Path.GetFullPath(Path.Combine(args(0), "portal"))
        www = Path.GetFullPath(Path.Combine(args(0), "www"))
        site = Path.Combine(www, "awk")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & If(args.Length > 1, args(1), "80") & "/")
        listener.Start()
        Console.WriteLine("stub server: portal " & portal & ", site " & site)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Console.WriteLine(ctx.Request.HttpMethod & " " & ctx.Request.Url.ToString())
            Try
                Dim query = HttpUtility.ParseQueryString(If(ctx.Request.Url.Query, ""), utf8)
                If ctx.Request.Url.Host = "awk.example" Then
                    Portal_Request(ctx, query)
                Else
                    Site_Request(ctx, query)
                End If
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                Send(ctx, ex.Message, 500)
            End Try
        Loop
    End Sub

    Sub Send(ByVal ctx As HttpListenerContext, ByVal body As String, Optional ByVal status As Integer = 200)
        SendBytes(ctx, utf8.GetBytes(body), status)
    End Sub

    Sub SendBytes(ByVal ctx As HttpListenerContext, ByVal body() As Byte, Optional ByVal status As Integer = 200)
        ctx.Response.StatusCode = status
        ctx.Response.ContentLength64 = body.Length
        ctx.Response.OutputStream.Write(body, 0, body.Length)
        ctx.Response.Close()
    End Sub

    ' The portal protocol's password encoding: Base64, first two characters swapped, reversed.
    Function EnCrypt(ByVal psw As String) As String
        If psw = "" Then Return ""
        Dim b64 As String = Convert.ToBase64String(utf8.GetBytes(psw))
        Return StrReverse(b64.Substring(1, 1) & b64.Substring(0, 1) & b64.Substring(2))
    End Function

    ' accounts.txt: one account a line, "key=value;" pairs as the login answer has them, with the
    ' passwords in plain text.
    Function Accounts() As List(Of Dictionary(Of String, String))
        Dim list As New List(Of Dictionary(Of String, String))
        For Each line As String In File.ReadAllLines(Path.Combine(portal, "accounts.txt"), utf8)
            If line.Trim() = "" Or line.StartsWith("#") Then Continue For
            Dim account As New Dictionary(Of String, String)
            For Each pair As String In line.Split(";"c)
                Dim eq As Integer = pair.IndexOf("="c)
                If eq > 0 Then account(pair.Substring(0, eq)) = pair.Substring(eq + 1)
            Next
            list.Add(account)
        Next
        Return list
    End Function

    Sub SaveAccounts(ByVal list As List(Of Dictionary(Of String, String)))
        File.WriteAllLines(Path.Combine(portal, "accounts.txt"), list.Select(Function(a) String.Concat(a.Select(Function(kv) kv.Key & "=" & kv.Value & ";"))), utf8)
    End Sub

    Sub Portal_Request(ByVal ctx As HttpListenerContext, ByVal q As Specialized.NameValueCollection)
        Select Case ctx.Request.Url.AbsolutePath
            Case "/post.php"
                Select Case q("mode")
                    Case "domains"
                        Send(ctx, String.Join("|", Accounts().Select(Function(a) a("awk_domain")).Distinct()))
                    Case "login"
                        Dim domain As String = q("domain")
                        Dim user As String = q("user")
                        For Each a In Accounts()
                            If a("awk_domain") = domain And a("awk_user") = user And EnCrypt(a("awk_psw")) = q("psw") Then
                                Send(ctx, String.Concat(a.Select(Function(kv) kv.Key & "=" & If(kv.Key.EndsWith("psw"), HttpUtility.UrlEncode(EnCrypt(kv.Value), utf8), kv.Value) & ";")))
                                Return
                            End If
                        Next
                        Send(ctx, "")
                    Case "new_gbpsw"
                        Dim list = Accounts()
                        Dim found As Boolean = False
                        For Each a In list
                            If a("awk_id") = q("id") Then a("awk_gbpsw") = q("psw") : found = True
                        Next
                        SaveAccounts(list)
                        Send(ctx, If(found, "1", "0"))
                    Case "bausteine"
                        Dim datei As String = q("datei"), linktext As String = HttpUtility.HtmlEncode(q("linktext"))
                        Select Case q("action")
                            Case "bild"
                                If q("thumbimg") <> "" Then
                                    Send(ctx, "<a href=""" & datei & """><img src=""" & q("thumbimg") & """ alt=""" & linktext & """></a>")
                                Else
                                    Send(ctx, "<img src=""" & datei & """ alt=""" & linktext & """>")
                                End If
                            Case "pdf1", "doc", "xls", "txt", "ppt"
                                Send(ctx, "<a href=""" & datei & """>" & linktext & "</a>")
                            Case Else
                                Send(ctx, "Unbekannter Baustein", 404)
                        End Select
                    Case Else
                        Send(ctx, "", 404)
                End Select
            Case "/dl.php"
                Dim newest As New Version(File.ReadAllText(Path.Combine(portal, "version.txt")).Trim())
                If q("dl") = "1" Then
                    Send(ctx, "AWK Setup " & newest.ToString())
                Else
                    Send(ctx, If(newest > New Version(q("version")), "1", "0"))
                End If
            Case "/manual.php"
                SendBytes(ctx, File.ReadAllBytes(Path.Combine(portal, "manual.html")))
            Case Else
                Send(ctx, "", 404)
        End Select
    End Sub

    ' A path below the site folder, or Nothing where it leaves it.
    Function InSite(ByVal relative As String) As String
        Dim full As String = Path.GetFullPath(Path.Combine(site, relative))
        Return If(full.StartsWith(site & "/"), full, Nothing)
    End Function

    Function Names(ByVal folder As String, ByVal folders As Boolean) As String()
        If Not Directory.Exists(folder) Then Return New String() {}
        Dim found = If(folders, Directory.GetDirectories(folder), Directory.GetFiles(folder))
        Return found.Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    Function Setting(ByVal key As String) As String
        Dim ini As String = Path.Combine(site, "settings.ini")
        If Not File.Exists(ini) Then Return ""
        For Each line As String In File.ReadAllLines(ini, utf8)
            If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
        Next
        Return ""
    End Function

    Function UsedBytes() As Long
        Return Directory.GetFiles(site, "*", SearchOption.AllDirectories).Sum(Function(f) New FileInfo(f).Length)
    End Function

    Function DeleteAll(ByVal folder As String) As String
        Dim files() As String = If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
        For Each f As String In files
            File.Delete(f)
        Next
        Return If(files.Length > 0, "1", "0")
    End Function

    Sub Site_Request(ByVal ctx As HttpListenerContext, ByVal q As Specialized.NameValueCollection)
        Dim urlpath As String = HttpUtility.UrlDecode(ctx.Request.Url.AbsolutePath, utf8)
        If urlpath = "/index.php" Then
            Send(ctx, Page(q))
        ElseIf urlpath = "/awk/awk.php" Then
            Send(ctx, Awk(ctx, q))
        Else
            Dim full As String = Path.GetFullPath(www & urlpath)
            If full.StartsWith(www & "/") And File.Exists(full) Then
                SendBytes(ctx, File.ReadAllBytes(full))
            Else
                Send(ctx, "", 404)
            End If
        End If
    End Sub

    ' The public site as a browser sees it: index.php?s=PAGE shows content/PAGE.html.
    Function Page(ByVal q As Specialized.NameValueCollection) As String
        Dim s As String = If(q("s"), "")
        If s = "guestbook" Then
            Dim admin As Boolean = q("login") <> "" AndAlso utf8.GetString(Convert.FromBase64String(q("login"))) = Setting("page_gb_psw")
            Return "<html><body><h1>Gästebuch</h1>" & If(admin, "<p>Verwaltung</p>", "") & "</body></html>"
        End If
        Dim file_path As String = InSite("content/" & s & ".html")
        If s = "" Or file_path Is Nothing OrElse Not File.Exists(file_path) Then
            Return "<html><body><h1>" & Setting("page_title") & "</h1>" & String.Concat(Names(Path.Combine(site, "content"), False).Where(Function(n) n.EndsWith(".html")).Select(Function(n) "<a href=""index.php?s=" & n.Replace(".html", "") & """>" & n & "</a> ")) & "</body></html>"
        End If
        Return File.ReadAllText(file_path, utf8)
    End Function

    Function Awk(ByVal ctx As HttpListenerContext, ByVal q As Specialized.NameValueCollection) As String
        Select Case q("mode")
            Case "chk_version"
                Dim web As String = File.ReadAllText(Path.Combine(www, "awk.version")).Trim()
                Dim mine() As String = q("version").Split("."c), theirs() As String = web.Split("."c)
                Return If(mine(0) = theirs(0) And mine(1) = theirs(1), "", "!") & web
            Case "read_size"
                Return Math.Round(UsedBytes() / 1048576, 2).ToString(System.Globalization.CultureInfo.InvariantCulture) & "|" & Setting("server_maxsize")
            Case "new_file"
                Return NewFile(ctx, q("savedir"))
            Case "quicklinks"
                Return String.Join("|", Names(Path.Combine(site, "quicklinks"), False))
            Case "content"
                Return String.Concat(Names(Path.Combine(site, "content"), False).Where(Function(n) n.EndsWith(".html")).Select(Function(n) HttpUtility.UrlEncode(n, utf8) & vbCrLf))
            Case "content_imgs"
                Return String.Concat(Names(Path.Combine(site, "content", "b"), False).Select(Function(n) n & vbCrLf))
            Case "menu"
                ' A missing or empty submenu answers an empty line: the menu exists, with no entries.
                Dim file_path As String = InSite("menu/" & If(q("menu") <> "", q("menu") & ".dst", "menu.dat"))
                Dim text As String = If(file_path IsNot Nothing AndAlso File.Exists(file_path), File.ReadAllText(file_path, utf8), "")
                Return If(text = "", vbCrLf, text)
            Case "create_thumbimage", "create_thumbimage_ok"
                Return Thumbnail(ctx, q)
            Case "delete_thumbs"
                Return DeleteAll(Path.Combine(site, "thumbs"))
            Case "delete_tmps"
                Return DeleteAll(Path.Combine(site, "tmp"))
            Case "create_gallery_menu"
                Dim menu As String = String.Concat(Names(Path.Combine(site, "gallery"), True).Select(Function(a) a & "|index.php?s=gallery&album=" & a & vbCrLf))
                Directory.CreateDirectory(Path.Combine(site, "menu"))
                File.WriteAllText(Path.Combine(site, "menu", "gallery.dst"), menu, utf8)
                Return "1"
            Case "kalender"
                Return Calendar()
            Case "gallery"
                If q("album") <> "" Then Return String.Join("|", Names(InSite("gallery/" & q("album")), False))
                Return String.Join("|", Names(Path.Combine(site, "gallery"), True))
            Case "autocontent"
                Return String.Join("|", Names(InSite("autocontent/" & q("site")), False))
        End Select
        Return ""
    End Function

    ' Stores the multipart field uploaded_file at savedir below the site folder.
    Function NewFile(ByVal ctx As HttpListenerContext, ByVal savedir As String) As String
        Dim target As String = InSite(If(savedir, ""))
        If target Is Nothing Then Return "Ungültiger Speicherort!"
        Dim body As New MemoryStream()
        ctx.Request.InputStream.CopyTo(body)
        Dim raw As String = Encoding.GetEncoding(28591).GetString(body.ToArray())
        Dim boundary As String = ctx.Request.ContentType.Substring(ctx.Request.ContentType.IndexOf("boundary=") + 9)
        ' The part's headers end at its first empty line (LF or CR LF line ends).
        Dim start As Integer = raw.IndexOf(vbLf, raw.IndexOf("--" & boundary)) + 1
        Do While raw.Substring(start).StartsWith(vbCrLf) = False And raw.Substring(start).StartsWith(vbLf) = False
            start = raw.IndexOf(vbLf, start) + 1
        Loop
        start = raw.IndexOf(vbLf, start) + 1
        Dim data() As Byte = body.ToArray().Skip(start).Take(raw.LastIndexOf(vbCrLf & "--" & boundary) - start).ToArray()
        Dim max As Double
        If Double.TryParse(Setting("server_maxsize"), max) AndAlso UsedBytes() + data.Length > max * 1048576 Then
            Return "Speicherplatz voll! Es sind nur " & max & "MB erlaubt."
        End If
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.WriteAllBytes(target, data)
        Return "True"
    End Function

    ' Makes a thumbnail of datei, size pixels wide, under thumbs/ and answers its address.
    Function Thumbnail(ByVal ctx As HttpListenerContext, ByVal q As Specialized.NameValueCollection) As String
        Dim source As String = InSite(If(q("datei"), ""))
        Dim width As Integer
        If source Is Nothing OrElse Not File.Exists(source) OrElse Not Integer.TryParse(q("size"), width) OrElse width <= 0 Then Return "Kein Bild!"
        Dim name As String = width & "_" & Path.GetFileNameWithoutExtension(source) & ".jpg"
        Directory.CreateDirectory(Path.Combine(site, "thumbs"))
        Using img As System.Drawing.Image = System.Drawing.Image.FromFile(source)
            Using thumb As New System.Drawing.Bitmap(img, width, Math.Max(1, CInt(img.Height * width / img.Width)))
                thumb.Save(Path.Combine(site, "thumbs", name), System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        End Using
        Return "http://" & ctx.Request.Url.Authority & "/awk/thumbs/" & name
    End Function

    Function Calendar() As String
        Dim first As New Date(Date.Today.Year, Date.Today.Month, 1)
        Dim html As New StringBuilder("<html><body><h1>" & Setting("page_kalender_text") & "</h1><h2>" & first.ToString("MMMM yyyy") & "</h2><table><tr>")
        For d As Integer = 1 To Date.DaysInMonth(first.Year, first.Month)
            html.Append("<td>" & d & "</td>")
            If first.AddDays(d).DayOfWeek = DayOfWeek.Monday Then html.Append("</tr><tr>")
        Next
        Return html.Append("</tr></table></body></html>").ToString()
    End Function
End Module
