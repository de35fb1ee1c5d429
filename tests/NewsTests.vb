Imports Automatik_Webpage_Konfig

Public Class NewsTests
    ''' <summary>
    ''' Each news entry is a file named by a Unix timestamp plus .txt, holding the title on the
    ''' first line and the body after it.
    ''' </summary>
    Private Shared ReadOnly News As String = Path.Combine(Program.Site, "autocontent", "news")

    ''' <summary>
    ''' Opens the news editor by choosing News in the selection screen's combo and pressing Button2.
    ''' </summary>
    Private Shared Sub OpenNews(ByVal app As Program)
        app.Login("localhost", "max", "geheim")
        Program.WaitFor(Function() app.Form("frm_select") IsNot Nothing)
        app.Act(Sub() CType(app.Ctl("frm_select", "ComboBox1"), ComboBox).Text = "News")
        app.Click("frm_select", "Button2")
        Program.WaitFor(Function() app.Form("frm_news") IsNot Nothing)
    End Sub

    ''' <summary>
    ''' Selects the first occurrence of the word in the editor, on the program's thread, so the next
    ''' format button acts on it.
    ''' </summary>
    Private Shared Sub SelectText(ByVal app As Program, ByVal word As String)
        app.Act(Sub()
                    Dim box As RichTextBox = app.Ctl("frm_news", "RichTextBox1")
                    box.Select(box.Text.IndexOf(word), word.Length)
                End Sub)
    End Sub

    <Fact>
    Public Sub OpensTheChosenFunctionWithItsEntries()
        Using app As New Program()
            OpenNews(app)
            Dim items() As String = app.Items("frm_news", "ComboEntries")
            ' Entries are listed by their date in the current culture's default format, with the
            ' new-entry item last.
            Assert.Equal(New Date(2025, 12, 15, 12, 0, 0).ToString(), items(0))
            Assert.Equal("Neuer Eintrag", items.Last())
            app.Act(Sub() CType(app.Ctl("frm_news", "ComboEntries"), ComboBox).SelectedIndex = 0)
            Assert.Equal("Sommerfest", app.Text("frm_news", "TextBox_Title"))
            Assert.Equal("Am Samstag feiern wir das Sommerfest.", app.Text("frm_news", "RichTextBox1"))
        End Using
    End Sub

    <Fact>
    Public Sub WritesAFormattedEntryAsBBCodeAndReopensIt()
        Dim before() As String = Directory.GetFiles(News)
        Using app As New Program()
            OpenNews(app)
            app.Choose("frm_news", "ComboEntries", "Neuer Eintrag")
            app.SetText("frm_news", "TextBox_Title", "Fest")
            app.SetText("frm_news", "RichTextBox1", "ganz fett und rot und gross")
            SelectText(app, "fett")
            ' Bold applies at once, while colour and size open frm_colors and frm_size, whose
            ' buttons close them; Idle then waits for the format handler to finish.
            app.Click("frm_news", "Button_B")
            SelectText(app, "rot")
            app.Click("frm_news", "Button_Color")
            app.Click("frm_colors", "col_Red")
            app.Idle()
            SelectText(app, "gross")
            app.Click("frm_news", "Button_Size")
            app.Click("frm_size", "size_18")
            app.Idle()
            ' Saving writes a new file holding the title, a newline and then the body converted to
            ' BBCode, with one tag pair around each formatted word.
            app.Click("frm_news", "Button1")
            Dim added As String = Directory.GetFiles(News).Except(before).Single()
            Try
                Assert.Equal("Fest" & vbNewLine & "ganz [b]fett[/b] und [color=red]rot[/color] und [size=18]gross[/size]", File.ReadAllText(added))
                Assert.Equal("Fest", app.Text("frm_news", "TextBox_Title"))
                ' After saving, the editor still shows the plain text, not the tags.
                Assert.Equal("ganz fett und rot und gross", app.Text("frm_news", "RichTextBox1"))
            Finally
                ' The new entry is deleted even if an assertion fails, so later tests see the
                ' original folder.
                File.Delete(added)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheColourDialogChangesNothing()
        Using app As New Program()
            OpenNews(app)
            app.Choose("frm_news", "ComboEntries", "Neuer Eintrag")
            app.SetText("frm_news", "RichTextBox1", "schwarz")
            SelectText(app, "schwarz")
            app.Click("frm_news", "Button_Color")
            ' Button1 of the colour window closes it without a choice, so the selection must stay
            ' black.
            app.Click("frm_colors", "Button1")
            app.Idle()
            Assert.Equal(Color.Black.ToArgb(), app.Read(Function() CType(app.Ctl("frm_news", "RichTextBox1"), RichTextBox).SelectionColor.ToArgb()))
        End Using
    End Sub

    <Fact>
    Public Sub DeletesAnEntryAndRefusesOneWithoutTitle()
        File.WriteAllText(Path.Combine(News, "1700000000.txt"), "Alt" & vbCrLf & "weg damit")
        Using app As New Program()
            OpenNews(app)
            ' Saving with an empty title is refused with a message; the entry is then deleted
            ' after confirmation, both its file and its list item.
            app.Choose("frm_news", "ComboEntries", GetDateFromTimestamp(1700000000).ToString())
            app.SetText("frm_news", "TextBox_Title", "")
            app.Click("frm_news", "Button1")
            Assert.StartsWith("Kein Titel", app.Box())
            app.Click("frm_news", "Button2")
            app.Box(DialogResult.Yes)
            app.Idle()
            Assert.False(File.Exists(Path.Combine(News, "1700000000.txt")))
            Assert.DoesNotContain(GetDateFromTimestamp(1700000000).ToString(), app.Items("frm_news", "ComboEntries"))
        End Using
    End Sub

    <Fact>
    Public Sub ConvertToBBCodeTagsEachStyleAndClosesOpenTags()
        ' ConvertToBBCode is tried on a standalone box with black 12 pt text and one style change
        ' per character.
        Using box As New RichTextBox()
            box.Font = New Font(box.Font.FontFamily, 12)
            box.ForeColor = Color.Black
            box.Text = "abcdef"
            box.Select(0, 1) : box.SelectionFont = New Font(box.Font, FontStyle.Italic)
            box.Select(1, 1) : box.SelectionFont = New Font(box.Font, FontStyle.Underline)
            box.Select(2, 1) : box.SelectionColor = Color.Blue
            box.Select(3, 1) : box.SelectionFont = New Font(box.Font.FontFamily, 13)
            box.Select(4, 2) : box.SelectionFont = New Font(box.Font.FontFamily, 24, FontStyle.Bold)
            ' d is 13 pt, a size outside Sizes: it gets no tag.
            Assert.Equal("[i]a[u][/i]b[/u][color=blue]c[/color]d[b][size=24]ef[/b][/size]", ConvertToBBCode(box))
        End Using
    End Sub
End Class
