''' <summary>
''' Holds program-wide shared state as public module fields, reachable from any code in the project
''' without qualification; every String field starts as Nothing until something assigns it.
''' </summary>
Module variabels
    Public Colors() As String = {"Black", "Gray", "Silver", "White", "Yellow", "Gold", "Orange", "Red", "Plum", "Blue", "Cyan", "Lime", "Green"}
    ''' <summary>
    ''' Sizes are stored as text, so numeric use needs parsing first.
    ''' </summary>
    Public Sizes() As String = {"8", "10", "12", "14", "18", "20", "24"}
    Public awk_addr As String
    Public user_name As String
    Public user_id As String
    Public user_realname As String
    Public user_psw As String
    Public user_domain As String
    Public user_domainpath As String
    Public user_gbpsw As String
    Public user_d_gbpsw As String
    Public postupload_url As String
    Public last_error As String
    Public ftp_domain As String
    Public ftp_user As String
    Public ftp_psw As String
    Public ftp_path As String
    Public awk_images As String
    Public awk_links As String
    Public awk_news As String
    Public awk_content As String
    Public awk_guestbook As String
    Public awk_contact As String
    Public awk_pagesettings As String
    Public awk_kalender As String
    Public awk_newsbbc As String
    Public awk_webversion As String
    Public pub_serversize As String
    ''' <summary>
    ''' Until assigned, color_select holds the default Color value (Color.Empty), and font_size
    ''' holds 0.
    ''' </summary>
    Public color_select As Color
    Public font_size As Integer
    Public page_autocontent As String
    Public auto_srvset As String
End Module
