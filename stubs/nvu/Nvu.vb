' Stand-in for the HTML editor Nvu, a host program that can't be had here. The build puts it at
' <AppPath>\Nvu\nvu.exe, where frm_inhalte looks for the editor. It only says which file it was
' given; a user's save is then any write to that local copy.
Module Nvu
    Sub Main(ByVal args() As String)
        System.Console.WriteLine("nvu: " & String.Join(" ", args))
    End Sub
End Module
