Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.Information
Imports Microsoft.VisualBasic
Imports System.Data
Imports System
Imports System.IO.IsolatedStorage
Imports System.IO.Compression
Imports System.Runtime.InteropServices
Imports System.Security
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D




''' <summary>
''' Gathers standalone helpers for the rest of the program: image conversion, FTP and HTTP
''' transfers, string conversions, key=value storage in strings and in Windows .ini files, and
''' turning RichTextBox formatting into BBCode. Most methods stand alone, but some build on others:
''' EnCrypt_psw and DeCrypt_psw use the Base64 helpers and ReverseString, write_ini calls read_ini,
''' GetFileList drives the recursive SeekFiles, and ReadServerSize calls OpenURL. State shared with
''' the rest of the program lives in pub_serversize, user_domain, user_domainpath, last_error,
''' Colors and Sizes. Both ini variants store "=" inside values as "--" and turn it back on read.
''' </summary>
Module functions
    Public AppPath As String
    ''' <summary>
    ''' kernel32 fills the StringBuilder with the value, or with lpDefault when the key is missing,
    ''' and writes at most nSize characters; nSize is a Short, so the buffer capacity passed in must
    ''' fit in 16 bits.
    ''' </summary>
    Public Declare Auto Function GetPrivateProfileString Lib "kernel32" (ByVal lpApplicationName As _
String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal _
lpReturnedString As System.Text.StringBuilder, ByVal nSize As Short, _
ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' The ANSI entry point is used, so the section, key and value are written as single-byte text.
    ''' </summary>
    Public Declare Ansi Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, ByVal lpString As String, _
    ByVal lpFileName As String) As Long

    ''' <summary>
    ''' Only shows a fixed German message box saying the feature is locked and must be enabled by an
    ''' administrator; nothing is closed or changed.
    ''' </summary>
    Public Sub CloseItem()
        MsgBox("Diese Funktion ist in Ihrer Programm-Version gesperrt!" & vbNewLine & "Diese Erweiterung muss vom Administrator aktiviert werden.", MsgBoxStyle.Exclamation, "Gesperrt!")
    End Sub

    Public Function GrayScale(ByVal Image As Image) As Image
        Dim attributes As New ImageAttributes
        ' Each output R, G and B becomes 0.299·R + 0.587·G + 0.114·B of the source, and the alpha
        ' row passes through unchanged; for example, pure red (255,0,0) becomes about (76,76,76).
        Dim colorMatrix As New ColorMatrix(New Single()() _
            {New Single() {0.299, 0.299, 0.299, 0, 0}, New Single() _
            {0.587, 0.587, 0.587, 0, 0}, New Single() _
            {0.114, 0.114, 0.114, 0, 0}, New Single() _
            {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}})
        attributes.SetColorMatrix(colorMatrix)
        ' The copy is a new 32-bit ARGB bitmap that takes over the source's DPI, so it draws at
        ' the same physical size; the caller owns the returned bitmap, and the source image is
        ' left untouched.
        Dim bmp As New Bitmap(Image.Width, Image.Height, PixelFormat.Format32bppArgb)
        bmp.SetResolution(Image.HorizontalResolution, Image.VerticalResolution)
        Dim Graph As Graphics = Graphics.FromImage(bmp)
        Graph.DrawImage(Image, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, Image.Width, Image.Height, GraphicsUnit.Pixel, attributes)
        Graph.Dispose()
        attributes.Dispose()
        Return bmp
    End Function
    Public Function Base64_DeCode(ByVal inputText As String) As String
        ' Input that is not valid Base64 throws a FormatException here; the bytes are read as
        ' UTF-8, which matches Base64_EnCode.
        Dim encodedDataAsBytes As Byte() = System.Convert.FromBase64String(inputText)
        Dim returnValue As String = System.Text.Encoding.UTF8.GetString(encodedDataAsBytes)
        Return returnValue
    End Function
    Public Function ReplaceBreaks(ByVal str As String)
        ' Both CR and LF are dropped, not replaced, so "a" & vbCrLf & "b" becomes "ab".
        Return str.Replace(vbLf, "").Replace(vbCr, "")
    End Function
    ''' <summary>
    ''' Swaps the selected item with the one above it by removing and reinserting it; with nothing
    ''' selected (-1) or the first item selected (0), nothing happens.
    ''' </summary>
    Public Sub lb_MoveUp(ByVal sender As Windows.Forms.ComboBox)
        With sender
            Dim i As Integer = .SelectedIndex
            If i > 0 Then
                ' The item is captured before RemoveAt because removing it changes SelectedItem;
                ' SelectedIndex is set again afterwards so the moved item stays selected.
                Dim value As Object = .SelectedItem
                .Items.RemoveAt(i)
                .Items.Insert(i - 1, value)
                .SelectedIndex = i - 1
            End If
        End With
    End Sub

    ' This procedure moves an item down one position in the list
    Public Sub lb_MoveDown(ByVal sender As Windows.Forms.ComboBox)
        With sender
            Dim i As Integer = .SelectedIndex
            ' Excludes -1 (no selection) and the last index; with 3 items and index 2 selected,
            ' nothing moves.
            If i >= 0 And i < .Items.Count - 1 Then
                Dim value As Object = .SelectedItem
                .Items.RemoveAt(i)
                .Items.Insert(i + 1, value)
                .SelectedIndex = i + 1
            End If

        End With
    End Sub
    Public Function CreateNewSize(ByVal SourceImage As System.Drawing.Image, ByVal NewWidth As Integer) As System.Drawing.Bitmap
        ' The height is scaled by the same factor to keep the aspect ratio: 800x600 at NewWidth
        ' 400 gives a factor of 0.5 and a height of 300; converting the Decimal to Integer rounds
        ' any fraction.
        Dim factor As Decimal = NewWidth / SourceImage.Width 'Verkleinerungs factor
        Dim NewHeight As Integer = factor * SourceImage.Height
        Dim bmp As New Bitmap(NewWidth, NewHeight)
        Using graph As Graphics = Graphics.FromImage(bmp)
            graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
            graph.DrawImage(SourceImage, New Rectangle(0, 0, NewWidth, NewHeight))
        End Using
        Return bmp
    End Function
    Public Function FTP_Upload(host As String, username As String, password As String, localFile As String, remoteFile As String) As String
        ' remoteFile is appended to the host directly, so it must begin with "/"; any FTP or file
        ' error surfaces as an exception, and when none occurs the Boolean True comes back
        ' converted to the String "True".
        Dim request = DirectCast(WebRequest.Create("ftp://" + host + remoteFile), System.Net.FtpWebRequest)
        request.Credentials = New Net.NetworkCredential(username, password)

        request.Method = System.Net.WebRequestMethods.Ftp.UploadFile
        request.UseBinary = True
        ' The whole file is read into memory and written to the request stream in a single call.
        Dim buff As Byte() = File.ReadAllBytes(localFile)
        Dim sStream As Stream = request.GetRequestStream
        sStream.Write(buff, 0, buff.Length)
        sStream.Close()   ' finish the file transfer
        sStream.Dispose()
        Return True
    End Function
    Public Function POST_Upload(ByRef filepath As String, ByRef url As String, remoteFile As String, Optional Output As Boolean = False)
        ' The random file name only serves as a multipart boundary string, so it must not appear
        ' inside the uploaded bytes.
        Dim boundary As String = System.IO.Path.GetRandomFileName()
        Dim formDataBegin As New StringBuilder()
        formDataBegin.AppendLine("--" + boundary)
        formDataBegin.Append("Content-Disposition: form-data; name=""uploaded_file"";")
        formDataBegin.AppendFormat("filename=""{0}""", System.IO.Path.GetFileName(filepath))
        formDataBegin.AppendLine()
        formDataBegin.AppendLine("Content-Type: application/octet-stream")
        formDataBegin.AppendLine()
        Dim formDataBeginBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(formDataBegin.ToString())
        ' The closing part starts with CRLF so the file bytes end before the final "--boundary--"
        ' line.
        Dim formDataEndBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf)
        ' The URL must already carry a query string, because "&savedir=" is appended directly.
        Dim request As Net.HttpWebRequest = Net.WebRequest.Create(url & "&savedir=" & UrlEncode(remoteFile))
        request.ContentType = "multipart/form-data; boundary=" & boundary
        ' ContentLength must equal the exact byte count of header, file and closing part, and the
        ' file is written in full below, so these three sizes must stay in step with what is
        ' written.
        request.ContentLength = formDataBeginBytes.Length + (New IO.FileInfo(filepath)).Length + formDataEndBytes.Length
        request.Method = "POST"
        Dim uplStream As IO.Stream = request.GetRequestStream()
        uplStream.Write(formDataBeginBytes, 0, formDataBeginBytes.Length)
        Dim fileContents As Byte() = My.Computer.FileSystem.ReadAllBytes(filepath)
        uplStream.Write(fileContents, 0, fileContents.Length)
        uplStream.Write(formDataEndBytes, 0, formDataEndBytes.Length)
        uplStream.Close()
        Dim response As Net.HttpWebResponse = request.GetResponse()
        Dim reader As New IO.StreamReader(response.GetResponseStream())
        Dim output_ As String = reader.ReadToEnd()
        reader.Close()
        ' Any reply containing "True" anywhere counts as success; otherwise the whole reply text
        ' is kept in last_error for the caller to show.
        If InStr(output_, "True") <> 0 Then
            Return True
        Else
            last_error = output_
            Return False
        End If
    End Function
    Public Function explode_end(ByVal zeichen As String, ByVal str As String)
        ' Returns the piece after the last separator: "a/b/c.jpg" with "/" gives "c.jpg"; with no
        ' separator present, the whole string comes back.
        Dim substrings() As String = str.Split(zeichen)
        Return substrings(substrings.Length - 1)
    End Function
    ''' <summary>
    ''' Rebuilds everything before the last separator: "a.b.jpg" with "." splits into 3 pieces, Rest
    ''' starts as ".", the loop appends "a." and then "b" (Rest cleared on the last pass), giving
    ''' "a.b"; "x.jpg" gives "x", and a string without a separator gives "".
    ''' </summary>
    Public Function explode_vorend(ByVal zeichen As String, ByVal Dateipfad As String)
        Dim Rest As String = ""
        Dim Grafikname As String = ""
        Dim substrings() As String = Dateipfad.Split(zeichen)
        Dim Anzahl_dim As Long = substrings.Length
        Dim Anzahl_dim_end As Long = Anzahl_dim - 1
        If Anzahl_dim_end > 1 Then
            Rest = zeichen
        End If
        For i As Long = 0 To Anzahl_dim_end - 1
            If Anzahl_dim_end = i + 1 Then
                Rest = ""
            End If
            Grafikname = Grafikname & substrings(i) & Rest
        Next
        Return Grafikname
    End Function
    Public Function CreateThumb(ByVal Grafikdatei As Image, ByVal [size] As Long)
        Dim Resize As Image
        Dim Grafikbreite As Long = Grafikdatei.Width 'Breite ermitteln
        Dim Grafikhoehe As Long = Grafikdatei.Height 'Höhe ermitteln
        Dim NeueGrBreite As Long = 0
        ' The value named NeueGrHoehe ends up as the thumbnail width, capped at the image's own
        ' width so the image is never enlarged; NeueGrBreite ends up as the height.
        Dim NeueGrHoehe As Long = [size]
        If Grafikbreite < NeueGrHoehe Then NeueGrHoehe = Grafikbreite
        Dim Faktor As Double = Grafikbreite / NeueGrHoehe 'Verkleinerungsfaktor
        ' The height keeps the aspect ratio: a 1000x500 image at size 200 gives Faktor 5 and
        ' height 100, so the thumbnail is 200x100.
        NeueGrBreite = Grafikhoehe / Faktor 'Gesamtmaße erechnen
        Resize = Grafikdatei.GetThumbnailImage(NeueGrHoehe, NeueGrBreite, Nothing, System.IntPtr.Zero)
        Return Resize
    End Function
    Public Function ReadServerSize(ByVal renew As Boolean)
        Dim GetURL As String = ""
        Dim Renewstring = ""
        ' The result is cached in pub_serversize, and the server is asked only when renew is set
        ' or nothing is cached yet.
        If renew = True Or pub_serversize = "" Then
            Renewstring = "&read=1"
            Try
                GetURL = OpenURL("http://" & user_domain & user_domainpath & "/awk.php?mode=read_size" & Renewstring)
            Catch ex As Exception
                GetURL = ""
            End Try
            ' The reply is expected as "used|total"; "120|500" yields "...120MB von 500MB
            ' belegt.". A failed request returns "" and has no "|", so the previous cached text,
            ' possibly empty, is returned unchanged.
            If InStr(GetURL, "|") > 0 Then
                Dim sh() As String = GetURL.Split("|")
                pub_serversize = "Auf den Server sind bereits " & sh(0) & "MB von " & sh(1) & "MB belegt."
            End If
        End If
        Return pub_serversize
    End Function
    Public Function ReplaceForWeb(ByVal str As String)
        ' The fixed replacements run first so umlauts, ß and separators survive as ASCII, and the
        ' regex then drops every other character except letters, digits, parentheses, underscore
        ' and hyphen; "Müller & Söhne!.jpg" becomes "Mueller__u__Soehne_jpg", so dots are lost
        ' too.
        str = str.Replace(" ", "_")
        str = str.Replace("ä", "ae")
        str = str.Replace("ö", "oe")
        str = str.Replace("ü", "ue")
        str = str.Replace("Ü", "Ue")
        str = str.Replace("Ä", "Ae")
        str = str.Replace("Ö", "Oe")
        str = str.Replace("ß", "ss")
        str = str.Replace("!", "_")
        str = str.Replace("&", "_u_")
        str = str.Replace("/", "_")
        str = str.Replace("\", "_")
        str = str.Replace(";", "_")
        str = str.Replace(":", "_")
        str = System.Text.RegularExpressions.Regex.Replace(str, "[^a-zA-Z0-9(_)-]", "", RegexOptions.IgnoreCase)
        Return str
    End Function
    ''' <summary>
    ''' Sends a single MakeDirectory command in active mode and closes the connection afterwards; a
    ''' server refusal, such as for an existing directory, arrives as a WebException from
    ''' GetResponse.
    ''' </summary>
    Public Function FTP_Mkdir(host As String, username As String, password As String, remoteFile As String) As String
        Dim ftpAdresse As String = "ftp://" + host + remoteFile
        Dim ftpDirRequest As Net.FtpWebRequest = DirectCast(WebRequest.Create(ftpAdresse), System.Net.FtpWebRequest)
        ftpDirRequest.Credentials = New Net.NetworkCredential(username, password)
        ftpDirRequest.KeepAlive = False
        ftpDirRequest.UsePassive = False
        ftpDirRequest.Method = WebRequestMethods.Ftp.MakeDirectory
        Dim ftpResponse As Net.FtpWebResponse = CType(ftpDirRequest.GetResponse(), Net.FtpWebResponse)
        ftpResponse.Close()
        Return True
    End Function

    ''' <summary>
    ''' Works like FTP_Mkdir but deletes the single remote file named by remoteFile.
    ''' </summary>
    Public Function FTP_Delete(host As String, username As String, password As String, remoteFile As String) As String
        Dim ftpAdresse As String = "ftp://" + host + remoteFile
        Dim ftpDirRequest As Net.FtpWebRequest = DirectCast(WebRequest.Create(ftpAdresse), System.Net.FtpWebRequest)
        ftpDirRequest.Credentials = New Net.NetworkCredential(username, password)
        ftpDirRequest.KeepAlive = False
        ftpDirRequest.UsePassive = False
        ftpDirRequest.Method = WebRequestMethods.Ftp.DeleteFile
        Dim ftpResponse As Net.FtpWebResponse = CType(ftpDirRequest.GetResponse(), Net.FtpWebResponse)
        ftpResponse.Close()
        Return True
    End Function
    ''' <summary>
    ''' Works like FTP_Mkdir but removes the remote directory; servers usually refuse this unless
    ''' the directory is empty, which again surfaces as a WebException.
    ''' </summary>
    Public Function FTP_RemoveDir(host As String, username As String, password As String, remoteFile As String) As String
        Dim ftpAdresse As String = "ftp://" + host + remoteFile
        Dim ftpDirRequest As Net.FtpWebRequest = DirectCast(WebRequest.Create(ftpAdresse), System.Net.FtpWebRequest)
        ftpDirRequest.Credentials = New Net.NetworkCredential(username, password)
        ftpDirRequest.KeepAlive = False
        ftpDirRequest.UsePassive = False
        ftpDirRequest.Method = WebRequestMethods.Ftp.RemoveDirectory
        Dim ftpResponse As Net.FtpWebResponse = CType(ftpDirRequest.GetResponse(), Net.FtpWebResponse)
        ftpResponse.Close()
        Return True
    End Function
    Public Function ConvertToUmlaut(ByVal Zeichenfolge As String) As String
        ' Repairs text whose UTF-8 umlaut bytes were read as single-byte characters: the
        ' byte-order-mark sequence is removed, and each two-character sequence maps back to its
        ' letter. Only the seven letters listed are handled.
        Zeichenfolge = Replace(Zeichenfolge, "ï»¿", Nothing)
        Zeichenfolge = Replace(Zeichenfolge, "Ã¤", "ä")
        Zeichenfolge = Replace(Zeichenfolge, "Ã„", "Ä")
        Zeichenfolge = Replace(Zeichenfolge, "Ã¶", "ö")
        Zeichenfolge = Replace(Zeichenfolge, "Ã–", "Ö")
        Zeichenfolge = Replace(Zeichenfolge, "Ã¼", "ü")
        Zeichenfolge = Replace(Zeichenfolge, "Ãœ", "Ü")
        Dim Result As String
        Result = Replace(Zeichenfolge, "ÃŸ", "ß")
        Return Result
    End Function
    Public Function FTP_Download(host As String, username As String, password As String, localFile As String, remoteFile As String) As String
        Dim ftpAdresse As String = "ftp://" + host + remoteFile
        Dim ftpDirRequest As Net.FtpWebRequest = DirectCast(WebRequest.Create(ftpAdresse), System.Net.FtpWebRequest)
        ftpDirRequest.Credentials = New Net.NetworkCredential(username, password)
        ftpDirRequest.KeepAlive = False
        ftpDirRequest.UseBinary = True
        ftpDirRequest.UsePassive = False
        ftpDirRequest.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
        ' Active mode and binary transfer match FTP_Mkdir and FTP_Upload.
        Dim response As Net.FtpWebResponse = CType(ftpDirRequest.GetResponse(), Net.FtpWebResponse)
        Dim responseStream As IO.Stream = response.GetResponseStream()
        ' FileMode.Create overwrites any existing local file, and the download is copied in
        ' 2048-byte chunks until Read returns 0.
        Using localFileStream As New IO.FileStream(localFile, IO.FileMode.Create)
            Dim buffer As Byte() = New Byte(2048 - 1) {}
            Dim bytesRead As Int32 = 0
            Do
                bytesRead = responseStream.Read(buffer, 0, buffer.Length)
                localFileStream.Write(buffer, 0, bytesRead)
            Loop Until bytesRead = 0
            responseStream.Close()
            localFileStream.Flush()
            localFileStream.Close()
        End Using
        Return True
    End Function
    Public Function Base64_EnCode(ByVal inputText As String) As String
        ' Text is turned into UTF-8 bytes before encoding, so "ä" counts as two bytes;
        ' Base64_DeCode reverses this exactly.
        Dim byt As Byte() = System.Text.Encoding.UTF8.GetBytes(inputText)
        Dim returnValue As String = System.Convert.ToBase64String(byt)
        Return returnValue
    End Function
    Public Function ReverseString(ByVal Value As String) As String
        Dim objStringBuilder As New System.Text.StringBuilder

        ' Copies the characters from last to first, so an empty string gives an empty string.
        For i As Integer = (Value.Length - 1) To 0 Step -1
            objStringBuilder.Append(Value(i))
        Next

        Return objStringBuilder.ToString()

    End Function
    ''' <summary>
    ''' The ini content is a string of "key=value" lines, each ending in vbNewLine. An existing key
    ''' has only its first line replaced; a missing key is appended, so
    ''' write_ini("a=1"&amp;vbNewLine, "b", "x=y") gives "a=1", vbNewLine, "b=x--y", vbNewLine.
    ''' </summary>
    Public Function write_ini(ByVal ini As String, ByVal what As String, ByVal newval As String)
        Dim fund As String = read_ini(ini, what)
        ' "=" inside the value is stored as "--" and turned back by read_ini, so a value that
        ' really contains "--" reads back as "=".
        newval = newval.Replace("=", "--")
        Debug.Print("Fund: " & fund & "----" & ini & what & "=" & newval & vbNewLine)
        ' Multiline anchors the key at a line start, and the pattern needs a trailing vbNewLine,
        ' so a last line without a line break is never matched and gets a duplicate appended.
        Dim reg As New System.Text.RegularExpressions.Regex("^" & what & "=(.*)" & vbNewLine, RegexOptions.Multiline)
        If Not reg.IsMatch(If(ini, "")) Then
            ini = ini & what & "=" & newval & vbNewLine
        Else
            Dim res As String = reg.Replace(ini, what & "=" & newval.Replace(vbNewLine, "") & vbNewLine, 1)
            Return res
        End If
        Return ini
    End Function
    ''' <summary>
    ''' Reads "key=value;" pairs: for "w=10;h=20;" and key "h", the lazy group stops at the first
    ''' ";" and yields "20"; a missing key gives the empty value of an unmatched group.
    ''' </summary>
    Public Function read_zinfo(ByVal txt As String, ByVal what As String)
        If txt <> "" Then
            Dim reg As New System.Text.RegularExpressions.Regex(what & "=(.+?);")
            Dim match As Text.RegularExpressions.Match = reg.Match(txt)
            Dim Gruppe As System.Text.RegularExpressions.GroupCollection = match.Groups
            Dim inhalt_einer_gruppe As System.Text.RegularExpressions.Group = Gruppe(1)
            Return inhalt_einer_gruppe.Value
        Else
            Return ""
        End If
    End Function
    Public Function read_ini(ByVal iniContent As String, ByVal what As String)
        If iniContent <> "" Then
            ' A missing key gives "" because an unsuccessful match has an empty group; otherwise
            ' the value comes back with "--" turned back into "=".
            Return New System.Text.RegularExpressions.Regex("^" & what & "=(.*)" & vbNewLine, RegexOptions.Multiline).Match(iniContent).Groups(1).Value.Replace("--", "=")
        Else
            Return ""
        End If
    End Function
    Public Function ImageFromWeb(ByVal sURL As String) As Image
        Dim oImageStream As New IO.MemoryStream(), myImage As Image
        Try
            ' Any failure, whether network, HTTP status or image data, returns Nothing instead of
            ' throwing.
            Dim oWebReq As System.Net.WebRequest = System.Net.WebRequest.Create(sURL)
            oWebReq.Method = "GET"
            Dim oResp As System.Net.WebResponse = oWebReq.GetResponse
            ' Lets the UI handle pending messages between receiving the response and reading its
            ' body.
            Application.DoEvents()
            ' The image reads its stream for as long as it lives, so the stream is a copy in memory that stays open.
            oResp.GetResponseStream.CopyTo(oImageStream)
            myImage = Image.FromStream(oImageStream)
            oResp.Close()
            Return myImage
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function LoadImage(ByVal PictureBoxs As PictureBox, ByVal File As String)
        Dim stream As IO.MemoryStream
        ' Read whole, so the file is neither locked nor left open; the image keeps the open copy.
        stream = New IO.MemoryStream(IO.File.ReadAllBytes(File))
        PictureBoxs.Image = Image.FromStream(stream)
        ' Returns True whenever no exception occurs; a missing or non-image file throws to the
        ' caller.
        Return True
    End Function
    Public Function DeCrypt_psw(ByVal psw As String)
        If psw <> "" Then
            ' Reverses exactly what EnCrypt_psw did: reverse the text, swap the first two
            ' characters back, then Base64-decode. "jJYW" becomes "WYJj", then "YWJj", then "abc".
            psw = ReverseString(psw)
            Dim a As String = Mid(psw, 1, 1)
            Dim b As String = Mid(psw, 2, 1)
            psw = b & a & Mid(psw, 3, Len(psw) - 2)
            psw = Base64_DeCode(psw)
            Return psw
        Else
            Return ""
        End If
    End Function
    Public Function EnCrypt_psw(ByVal psw As String)
        If psw <> "" Then
            ' "abc" becomes "YWJj" in Base64, then "WYJj" after swapping the first two characters,
            ' then "jJYW" after reversing; Base64 output has at least 4 characters, so both Mid
            ' calls have enough text.
            psw = Base64_EnCode(psw)
            Dim a As String = Mid(psw, 1, 1)
            Dim b As String = Mid(psw, 2, 1)
            psw = ReverseString(b & a & Mid(psw, 3, Len(psw) - 2))


            Return psw
        Else
            Return ""
        End If
    End Function
    Public Function IsNumeric(ByVal str As String)
        ' Accepts only one or more digits with nothing else, so "", "-5", "1.5" and " 7" all give
        ' False.
        Dim Rule As New Regex("^\d+$")
        Dim Matches As Match = Rule.Match(str)
        Return Matches.Success
    End Function
    Public Function RawUrlEncode(urlText As String) As String
        ' Encodes text for a URL path, where spaces become %20 rather than "+".
        Return System.Web.HttpUtility.UrlPathEncode(urlText)
    End Function
    Public Function UrlEncode(urlText As String) As String
        ' Uses Encoding.Default instead of UTF-8, and UrlDecode uses the same encoding, so the two
        ' round-trip; spaces become "+".
        Return System.Web.HttpUtility.UrlEncode(urlText, System.Text.Encoding.Default)
    End Function
    Public Function UrlDecode(urlText As String) As String
        Return System.Web.HttpUtility.UrlDecode(urlText, System.Text.Encoding.Default)
    End Function
    Public Function OpenURL(ByVal sURL As String) As String
        Dim oWebReq As System.Net.WebRequest, oResp As System.Net.WebResponse
        Dim sstr As String, oSR As IO.StreamReader
        Dim oRespStream As IO.Stream
        Try
            oWebReq = System.Net.WebRequest.Create(sURL)
            ' The timeout is in milliseconds, so 500 seconds; any error returns "", which callers
            ' cannot tell apart from an empty body.
            oWebReq.Timeout = 500000
            oWebReq.Method = "GET"
            oResp = oWebReq.GetResponse
            oRespStream = oResp.GetResponseStream
            ' The body is always decoded with Encoding.Default, whatever charset the server
            ' declares.
            oSR = New IO.StreamReader(oRespStream, System.Text.Encoding.Default)
            sstr = oSR.ReadToEnd()
            oSR.Close()
            oResp.Close()
            Return sstr
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function BBCode2RTF(ByVal Box As RichTextBox, ByVal BBcode As String) As String
        ' Despite its name, the method leaves Box untouched and returns plain text: only size,
        ' color, u, i and b tags are removed, matching case, so "[size=12]Hi[/size]" gives "Hi",
        ' while "[B]" and other tags stay.
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[size(.+?)\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[/size\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[color(.+?)\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[/color\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[u\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[/u\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[i\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[/i\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[b\]", "")
        BBcode = System.Text.RegularExpressions.Regex.Replace(BBcode, "\[/b\]", "")
        Return BBcode
    End Function
    Public Function ConvertToBBCode(ByVal Box As RichTextBox) As String
        Dim text As String = ""
        Dim scolor As String
        Dim sbold As Boolean
        Dim ssize As Short
        Dim slen As Long
        Dim ssitu As Long
        Dim ssitl As Long
        Dim i As Integer
        Dim sitalic As Boolean
        Dim sunder As Boolean
        Dim sfont As String
        Dim Ibasecolor As String = "Black"
        Dim Ibasesize As String = "12"
        Dim bboldset As Boolean = False
        Dim bitalicset As Boolean = False
        Dim bunderset As Boolean = False
        Dim bcolorset As Boolean = False
        Dim bfontsizeset As Boolean = False
        slen = 0
        ' The full length is saved so that Box.Select(slen, ssitu) at the end selects the whole
        ' text; the user's original selection is not restored.
        ssitu = Box.TextLength
        Box.Select(0, 1)
        scolor = Box.SelectionColor.ToKnownColor.ToString
        sbold = Box.SelectionFont.Bold
        sitalic = Box.SelectionFont.Italic
        sunder = Box.SelectionFont.Underline
        sfont = Box.SelectionFont.FontFamily.Name
        ssize = Box.SelectionFont.Size
        'Status festlegen
        If Box.Text = "" Then
            Return ""
        End If
        If sbold = True Then
            text = text & "[b]"
            bboldset = True
        End If
        If sitalic = True Then
            text = text & "[i]"
            bitalicset = True
        End If
        If sunder = True Then
            text = text & "[u]"
            bunderset = True
        End If
        ' A color tag is written only when the character's known-color name appears in Colors and
        ' differs from the base "Black"; sizes work the same way against Sizes and the base "12".
        For t As Integer = 0 To Colors.Length - 1
            If Box.SelectionColor.ToKnownColor.ToString = Colors(t) Then
                If Ibasecolor <> Colors(t) Then
                    text = text & "[color=" & Colors(t).ToLower & "]"
                    bcolorset = True
                End If
                Exit For
            End If
        Next
        For t As Integer = 0 To Sizes.Length - 1
            If Box.SelectionFont.Size.ToString = Sizes(t) Then
                If Ibasesize <> Sizes(t) Then
                    text = text & "[size=" & Sizes(t).ToString & "]"
                    bfontsizeset = True
                End If
                Exit For
            End If
        Next
        text = text & Box.Text.Substring(0, 1)
        ' i is a 1-based position for Mid, while Select uses i - 1; the last pass at Length + 1
        ' selects past the final character, where Mid adds nothing.
        For i = 2 To Box.Text.Length + 1
            Box.Select(i - 1, 1)
            ' Bold, underline and italic tags are written only where the state changes from the
            ' previous character, whose state is kept in sbold, sunder and sitalic at the end of
            ' each pass.
            If Not Box.SelectionFont.Bold = sbold Then
                If Not Box.SelectionFont.Bold Then
                    text = text & "[/b]"
                    bboldset = False
                Else
                    text = text & "[b]"
                    bboldset = True
                End If
            End If
            If Not Box.SelectionFont.Underline = sunder Then
                If Not Box.SelectionFont.Underline Then
                    text = text & "[/u]"
                    bunderset = False
                Else
                    text = text & "[u]"
                    bunderset = True
                End If
            End If
            If Not Box.SelectionFont.Italic = sitalic Then
                If Not Box.SelectionFont.Italic Then
                    text = text & "[/i]"
                    bitalicset = False
                Else
                    text = text & "[i]"
                    bitalicset = True
                End If
            End If
            ' On a color change, any open [color] is closed first, and a new one opens unless the
            ' color is the base Black; a black "a" followed by a red "b" gives
            ' "a[color=red]b[/color]".
            If Box.SelectionColor.ToKnownColor.ToString <> scolor Then
                For t As Integer = 0 To Colors.Length - 1
                    If Box.SelectionColor.ToKnownColor.ToString = Colors(t) Then
                        If bcolorset Then
                            text = text & "[/color]"
                            bcolorset = False
                        End If
                        If Ibasecolor <> Colors(t) Then
                            text = text & "[color=" & Colors(t).ToLower & "]"
                            bcolorset = True
                        End If
                        Exit For
                    End If
                Next

            End If
            If Box.SelectionFont.Size.ToString <> ssize Then
                For t As Integer = 0 To Sizes.Length - 1
                    If Box.SelectionFont.Size.ToString = Sizes(t) Then
                        If bfontsizeset Then
                            text = text & "[/size]"
                            bfontsizeset = False
                        End If
                        If Ibasesize <> Sizes(t) Then
                            text = text & "[size=" & Sizes(t).ToString & "]"
                            bfontsizeset = True
                        End If
                        Exit For
                    End If
                Next


            End If
            text = text & Mid(Box.Text, i, 1)
            scolor = Box.SelectionColor.ToKnownColor.ToString
            sbold = Box.SelectionFont.Bold
            sitalic = Box.SelectionFont.Italic
            sunder = Box.SelectionFont.Underline
            sfont = Box.SelectionFont.FontFamily.Name
            ssize = Box.SelectionFont.Size
        Next
        ' Closes any tags still open at the end of the text, in a fixed order: b, i, u, color,
        ' size.
        If bboldset Then
            text = text & "[/b]"
        End If
        If bitalicset Then
            text = text & "[/i]"
        End If
        If bunderset Then
            text = text & "[/u]"
        End If
        If bcolorset Then
            text = text & "[/color]"
        End If
        If bfontsizeset Then
            text = text & "[/size]"
        End If
        Box.Select(slen, ssitu)
        Return text
    End Function
    Public Function DirExists(ByVal DirPath As String)
        Return IO.Directory.Exists(DirPath)
    End Function
    Public Function TXT_read(ByVal path As String)
        ' Reads with Encoding.Default; a missing file throws to the caller.
        Return System.IO.File.ReadAllText(path, System.Text.Encoding.Default)
    End Function
    Public Function TXT_write(ByVal path As String, ByVal TheString As String)
        Try
            ' Overwrites the whole file; any failure returns False instead of throwing.
            System.IO.File.WriteAllText(path, TheString, System.Text.Encoding.Default)
            Return True
        Catch
            Return False
        End Try
    End Function
    Public Function GetFileList(ByVal Root As String, Optional ByVal SubFolders As Boolean = True) As List(Of String)
        Dim FileArray As New List(Of String)
        ' SeekFiles fills the list depth-first: a folder's own files come before the files of its
        ' subfolders.
        SeekFiles(Root, FileArray, SubFolders)
        GetFileList = FileArray
    End Function
    Public Function GetTimestamp(ByVal FromDateTime As Date) As Integer
        Dim Timestamp As New Date(1970, 1, 1, 0, 0, 0)
        Dim TempTimeSpan As TimeSpan
        TempTimeSpan = FromDateTime.Subtract(Timestamp)
        ' Counts seconds from 1970-01-01 00:00 without any time-zone conversion, so 1970-01-02
        ' 00:00 gives 86400. Math.Abs makes dates before 1970 positive too, and more than
        ' 2147483647 seconds raises an OverflowException.
        GetTimestamp = Math.Abs(TempTimeSpan.TotalSeconds)
    End Function

    Public Function GetDateFromTimestamp(ByVal unixTimestamp As Integer) As Date
        Dim Timestamp As New Date(1970, 1, 1, 0, 0, 0)
        Dim TempTimeSpan As TimeSpan
        ' 0 returns the epoch directly; any other value adds that many seconds, so 86400 gives
        ' 1970-01-02 00:00.
        If unixTimestamp = 0 Then
            Return Timestamp
        Else
            TempTimeSpan = New TimeSpan(0, 0, unixTimestamp)
            GetDateFromTimestamp = Timestamp.Add(TempTimeSpan)
        End If
    End Function
    ''' <summary>
    ''' The same list is passed down through every recursive call and receives all the paths.
    ''' </summary>
    Public Sub SeekFiles(ByVal Root As String, ByRef FileArray As List(Of String), ByVal SubFolders As Boolean)
        Dim Files() As String
        Dim SubDirs() As String
        Try
            ' Both listings are taken before anything is added, so a folder that cannot be read
            ' adds nothing. The exception is swallowed, so that folder and its subtree are skipped
            ' silently while earlier results stay.
            Files = System.IO.Directory.GetFiles(Root)
            SubDirs = System.IO.Directory.GetDirectories(Root)
            ' UBound of an empty array is -1, so folders without files or subfolders skip their
            ' loops.
            For I = 0 To UBound(Files)
                FileArray.Add(Files(I).ToString)
            Next
            If SubFolders Then
                For I = 0 To UBound(SubDirs)
                    SeekFiles(SubDirs(I), FileArray, SubFolders)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Function mkdir_r(ByVal dirName)
        Dim addstr_p As String = ""
        ' Creates the path one level at a time: "C:\a\b" gives the prefixes "C:\", "C:\a\" and
        ' "C:\a\b\", and each missing one is created in turn.
        Dim seperatd_dir_array() As String = dirName.Split("\")
        Try
            For i = 0 To UBound(seperatd_dir_array)

                addstr_p &= seperatd_dir_array(i) & "\"

                If Not IO.Directory.Exists(addstr_p) Then
                    MkDir(addstr_p)
                End If

            Next

            ' Returns True only if the full path exists afterwards; any exception along the way
            ' gives False.
            If IO.Directory.Exists(dirName) Then
                mkdir_r = True
            Else
                mkdir_r = False
            End If
        Catch
            mkdir_r = False
        End Try

    End Function
    Public Function WriteIniFile(ByVal strIniFile As String, _
        ByVal strSection As String, ByVal strKey As String, _
        ByVal strValue As String)

        ' this function writes a string to the specified .ini file.
        ' Pass the name of the ini file, the section name, the key name
        ' and the key value.

        Dim strOut As String
        ' The same "=" to "--" mapping as write_ini, reversed by ReadIniFile; the API's result,
        ' nonzero on success, becomes the return value.
        strOut = Replace(strValue, "=", "--")
        WriteIniFile = WritePrivateProfileString(strSection, strKey, _
                strOut, strIniFile)

        Exit Function

    End Function

    Public Function ReadIniFile(ByVal strIniFile As String, _
        ByVal strSECTION As String, ByVal strKey As String) As String

        ' this function reads from an ini file, it returns
        ' a string

        Dim strTemp As New System.Text.StringBuilder(256)
        ' The buffer holds 256 characters, and its capacity is passed as nSize, so longer values
        ' come back cut short.
        Dim lpSTR As String, sLen As Short

        If System.IO.File.Exists(strIniFile) = False Then
            ' A missing file returns this German notice as if it were the value, so callers cannot
            ' tell it apart from stored text.
            ReadIniFile = "INI-Datei nicht vorhanden!"
            Exit Function
        End If

        ' An empty default means a missing section or key reads back as "".
        lpSTR = ""
        sLen = GetPrivateProfileString _
            (strSECTION, strKey, lpSTR, strTemp, CType(strTemp.Capacity, Short), strIniFile)
        ReadIniFile = strTemp.ToString().Replace("--", "=")
        Exit Function

    End Function
End Module
