Imports Music_Encyclopedia
Imports System.Text.RegularExpressions

''' <summary>
''' Every print job reaches the printer: the printer stand-in is CUPS with its cups-pdf printer,
''' which writes each job as a PDF file into the folder PDF of the user's home.
''' </summary>
Public Class PrintTests

    Private Shared ReadOnly Property PdfFolder As String
        Get
            ' The PDF folder comes from the sixth field, the home directory, of the user's
            ' /etc/passwd entry. HOME is not used because it is the tests' own folder, while
            ' cups-pdf writes into the home the system lists.
            Dim User = File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(p) p(0) = Environment.UserName)
            Return Path.Combine(User(5), "PDF")
        End Get
    End Property

    ''' <summary>Runs the print job, answering the print dialog with OK, and gives the text of the
    ''' PDF it made, pages parted by form feeds.</summary>
    Private Shared Function Printed(ByVal Job As Action, ByVal ParamArray Steps() As Action(Of Form)) As String
        ' Files already present are remembered, so the first file not among them is taken as this
        ' job's PDF and an older PDF is never read instead.
        Dim Before As New HashSet(Of String)(If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder), {}))
        ' With no steps, the only dialog expected is the print dialog, answered with OK. Steps
        ' passed in replace this default completely, so callers must include the print dialog's
        ' answer themselves.
        Answering(Job, If(Steps.Length = 0, {Click("OK")}, Steps))
        WaitFor(Function()
                    Made = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder).FirstOrDefault(Function(p) Not Before.Contains(p)), Nothing)
                    ' The wait ends only once the new file is non-empty and ends with %%EOF,
                    ' because the file can appear before it is fully written.
                    Return Made IsNot Nothing AndAlso New FileInfo(Made).Length > 0 AndAlso File.ReadAllText(Made).TrimEnd.EndsWith("%%EOF")
                End Function)
        ' pdftotext -layout keeps columns apart with spaces and writes to standard output ("-").
        ' It puts a form feed after each page, which Paged splits on.
        Using Reader = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Made & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return Reader.StandardOutput.ReadToEnd
        End Using
    End Function

    ''' <summary>The PDF that Printed found last.</summary>
    Private Shared Made As String

    ''' <summary>The first page of the PDF printed last, one pixel to a hundredth of an inch, the
    ''' unit in which the program draws.</summary>
    Private Shared Function FirstPage() As Drawing.Bitmap
        Dim Png As String = Path.Combine(Home, "page")
        ' At 100 dpi one pixel is a hundredth of an inch. -singlefile renders only the first page,
        ' and pdftoppm adds ".png" to the name itself, hence the suffix when loading.
        Process.Start(New ProcessStartInfo("pdftoppm", "-r 100 -singlefile -png """ & Made & """ """ & Png & """") With {.UseShellExecute = False}).WaitForExit()
        Return New Drawing.Bitmap(Png & ".png")
    End Function

    ''' <summary>The printed pages, each with the version, the date and, when there are more,
    ''' its number last.</summary>
    Private Shared Function Paged(ByVal Text As String) As String()
        ' Blank pieces are dropped, such as the empty text after the last form feed.
        Dim Pages As String() = Text.Split(CChar(vbFormFeed)).Where(Function(p) p.Trim <> "").ToArray
        For n As Integer = 1 To Pages.Length
            Assert.Contains("Version.1", Pages(n - 1))
            Assert.Contains(Today.ToShortDateString, Pages(n - 1))
            ' The page number is checked only when there are several pages, since a one-page print
            ' carries none.
            If Pages.Length > 1 Then Assert.EndsWith(" " & n, Pages(n - 1).TrimEnd)
        Next
        Return Pages
    End Function

    ''' <summary>Each of the rows is printed once.</summary>
    Private Shared Sub Once(ByVal Text As String, ByVal Rows As IEnumerable(Of String))
        For Each Row As String In Rows
            Assert.True(Regex.Matches(Text, Row & "(\s|$)").Count = 1, Row & " is not printed once in:" & vbLf & Text)
        Next
    End Sub

    Private Shared Function Numbered(ByVal Pattern As String, ByVal First As Integer, ByVal Last As Integer) As IEnumerable(Of String)
        ' The pattern is a format string: ("CD-{0:00}", 2, 4) gives "CD-02", "CD-03" and "CD-04",
        ' while "{0}" gives unpadded numbers.
        Return Enumerable.Range(First, Last - First + 1).Select(Function(n) String.Format(Pattern, n))
    End Function

    Private Shared Function Opened() As frmMain
        ' Every print test starts from a database named Band, opened in the main window.
        NewDatabaseOfMany("Band")
        Return StartAndOpen("Band")
    End Function

    <Fact>
    Sub PrintsTheListOfFoundAlbumsAndTheChosenItems()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindA
                       f.cmdFindA.PerformClick()
                       Dim List As String() = Paged(Printed(Sub() f.cmiList.PerformClick()))
                       Assert.Equal(3, List.Length)
                       ' The found list fills three pages. Every album row appears exactly once,
                       ' so none is lost or repeated at a page break. CD-02 to CD-79 have years
                       ' 1902 to 1979; CD-1 and CD-80, which has no year, are checked on their
                       ' own.
                       Once(String.Join("", List), Numbered("CD-{0:00}\s+Album {0}\s+19{0:00}\s+EP\s+1\s+True", 2, 79).Concat({"CD-1\s+First\s+1999\s+LP\s+2\s+False", "CD-80\s+Album 80\s+EP\s+1\s+True"}))
                       ' Printing items opens frmPrint. Its step runs after the timer tick through
                       ' BeginInvoke: All marks every field, Print starts the job, and the second
                       ' step answers that job's print dialog with OK before the window is closed.
                       Dim Items As String = Printed(Sub() f.cmiItems.PerformClick(),
                                                     Sub(Window) Window.BeginInvoke(New MethodInvoker(Sub()
                                                                                                          CType(Window, frmPrint).cmdAll.PerformClick()
                                                                                                          CType(Window, frmPrint).cmdPrint.PerformClick()
                                                                                                          Window.Close()
                                                                                                      End Sub)), Click("OK"))
                       Assert.Matches("songs:\s+Opening - \(3:45\); Closing - \(4:15\);", Items)
                       Assert.Contains("Owner One - www.owner.example", Items)
                       ' Albums 2 to 80 each print once with their disk number, song and owner;
                       ' only albums 2 to 79 have a release year.
                       Once(Items, Numbered("Disk number: CD-{0:00}", 2, 80))
                       Once(Items, Numbered("released 19{0:00}", 2, 79))
                       Once(Items, Numbered("songs:\s+Song {0} - \(1:00\);", 2, 80))
                       Once(Items, Numbered("owners:\s+Owner {0} - ;", 2, 80))
                       ' From/To prints just those pages of the list.
                       Dim Second As String() = Paged(Printed(Sub() f.cmiList.PerformClick(),
                                                               Sub(Dialog)
                                                                   ' The print dialog is driven through its own
                                                                   ' controls: the "Pa&ges" option and the two boxes in
                                                                   ' the "Print range" group. Both boxes get "2", so
                                                                   ' their order does not matter.
                                                                   Controls(Of RadioButton)(Dialog).Single(Function(r) r.Text = "Pa&ges").Checked = True
                                                                   Dim FromTo = Controls(Of TextBox)(Dialog).Where(Function(b) b.Parent.Text = "Print range").ToList
                                                                   FromTo(0).Text = "2"
                                                                   FromTo(1).Text = "2"
                                                                   Click("OK")(Dialog)
                                                               End Sub))
                       Assert.Single(Second)
                       ' Only the second page is printed, holding CD-38 to CD-74 in order. A range
                       ' of 2 to 2 must neither start at page 1 nor run on past it.
                       Assert.Equal(Numbered("CD-{0:00}", 38, 74), Regex.Matches(Second(0), "CD-\d+").Cast(Of Match).Select(Function(m) m.Value))
                   End Sub)
    End Sub

    <Fact>
    Sub ItemsArePrintedWithTheMarkedFieldsOnly()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindA
                       f.cmdFindA.PerformClick()
                       ' CD-80 has more songs than a page holds: it is printed on a page of its own.
                       For n As Integer = 2 To 600
                           ' Songs 2 to 600 are added to CD-80 straight into the dataset, giving
                           ' it far more songs than fit on one page.
                           f.DsEncyklopedie.Skladby.AddSkladbyRow("", "1:00", n, f.DsEncyklopedie.Alba.FindBySerNum("CD-80"), "Extra " & n, "")
                       Next
                       ' Counting files beforehand lets the test check that the two Print clicks
                       ' together make exactly one PDF.
                       Dim Before As Integer = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder).Length, 0)
                       Dim Said As New List(Of String)
                       Dim Items As String = Printed(Sub() f.cmiItems.PerformClick(),
                                                     Sub(Window) Window.BeginInvoke(New MethodInvoker(Sub()
                                                                                                          ' All marked, then none, then the genre and the songs.
                                                                                                          Dim Choice = CType(Window, frmPrint)
                                                                                                          ' Two clicks on All first mark every field and then
                                                                                                          ' clear them all. Print with nothing marked then
                                                                                                          ' shows a message, whose text Read keeps before
                                                                                                          ' clicking OK. Marking genre and songs then lets the
                                                                                                          ' second Print make the job that the last step
                                                                                                          ' answers.
                                                                                                          Choice.cmdAll.PerformClick()
                                                                                                          Choice.cmdAll.PerformClick()
                                                                                                          Choice.cmdPrint.PerformClick()
                                                                                                          Choice.chkGenre.Checked = True
                                                                                                          Choice.chkSongs.Checked = True
                                                                                                          Choice.cmdPrint.PerformClick()
                                                                                                          Window.Close()
                                                                                                      End Sub)), Read(Said, "OK"), Click("OK"))
                       Assert.StartsWith("Print items of album", Said(0))
                       Assert.Equal(Before + 1, Directory.GetFiles(PdfFolder).Length)
                       ' There is one "Genre:" per album, so all 80 albums print, and none of them
                       ' shows the unmarked disk number.
                       Assert.Equal(80, Regex.Matches(Items, "Genre:").Count)
                       Assert.DoesNotContain("Disk number", Items)
                       ' Here a song prints as its name followed by " ;", as in "Song 80 ; Extra 2
                       ' ;", instead of "Song 80 - (1:00);" as when all fields are marked.
                       Assert.Matches("songs:\s+Song 80 ; Extra 2 ;", Items)
                   End Sub)
    End Sub

    <Fact>
    Sub PrintsAnAlbumWithItsSongsRulesAndCover()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpAlbum
                       ' Clicking the picture box opens a file dialog. The new picture file is
                       ' typed into its first box and Open is clicked, which gives the album a
                       ' cover.
                       Answering(Sub() ClickOn(f.txtPic), Type(PictureFile(), "Open"))
                       Dim Sheet As String = Paged(Printed(Sub() f.cmdPrintA.PerformClick())).Single
                       Assert.Contains("LP album First", Sheet)
                       Assert.Matches("1\.\s+Opening\s+3:45", Sheet)
                       Assert.Matches("2\.\s+Closing\s+4:15", Sheet)
                       ' The rules above and below the songs and the cover lie where the sheet puts them.
                       Using Page = FirstPage()
                           ' Coordinates are hundredths of an inch, as the program draws. A pixel
                           ' counts as dark below half brightness, and three points must be dark
                           ' and one light.
                           Dim Dark = Function(X As Integer, Y As Integer) Page.GetPixel(X, Y).GetBrightness < 0.5
                           Assert.Equal({True, True, True, False}, {Dark(650, 348), Dark(650, 399), Dark(690, 250), Dark(650, 300)})
                       End Using
                       ' An album without a year prints its sheet without it.
                       f.TabControl.SelectedTab = f.tbpFindA
                       f.cboAlbum.Text = "Album 80"
                       f.cmdFindA.PerformClick()
                       ' Album 80 is found and opened by a double-click on the grid, so the next
                       ' sheet is printed for it.
                       DoubleClickOn(f.dgAlbum)
                       Dim Yearless As String = Paged(Printed(Sub() f.cmdPrintA.PerformClick())).Single
                       Assert.Contains("EP album Album 80", Yearless)
                       Assert.DoesNotContain("released", Yearless)
                   End Sub)
    End Sub

    <Fact>
    Sub PrintsTheListOfFoundLyricsAndALyric()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindL
                       f.cboSerNumL.Text = ""
                       f.cmdFindL.PerformClick()
                       Dim List As String() = Paged(Printed(Sub() f.cmdPrintL.PerformClick()))
                       Assert.Equal(2, List.Length)
                       ' The lyric list of 47 rows takes two pages: Ballads 02 to 46 and Opening
                       ' in two languages. The Czech title is matched as any single word by \S+.
                       Once(String.Join("", List), Numbered("Ballad {0:00}\s+English\s+Ballad {0:00}\s+0", 2, 46).Concat({"Opening\s+English\s+Opening\s+1", "Opening\s+Czech\s+\S+\s+1"}))
                       f.cboSongL.Text = "Opening"
                       f.cmdFindL.PerformClick()
                       ' The double-click opens the lyric of Opening. Its 80 verse lines each
                       ' print once beside their "Sloka" line, across two pages.
                       DoubleClickOn(f.dgLyric)
                       Dim Lyric As String() = Paged(Printed(Sub() f.cmdPrintLyric.PerformClick()))
                       Assert.Equal(2, Lyric.Length)
                       Once(String.Join("", Lyric), Numbered("Verse {0}\s+Sloka {0}", 1, 80))
                   End Sub)
    End Sub

    <Fact>
    Sub PrintsTheBand()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpBand
                       Dim Sheet As String() = Paged(Printed(Sub() f.cmdPrintM.PerformClick()))
                       Assert.Equal(3, Sheet.Length)
                       ' The band sheet takes three pages, with Member One and Members 02 to 12
                       ' each printed once.
                       Once(String.Join("", Sheet), Numbered("Member {0:00}", 2, 12).Concat({"Member One"}))
                       Assert.Contains("guitar", Sheet(0))
                   End Sub)
    End Sub

    <Fact>
    Sub ALongArticleContinuesOnTheNextPage()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpBio
                       Dim Pages As String() = Paged(Printed(Sub() f.cmdPrintBio.PerformClick()))
                       Assert.Equal(2, Pages.Length)
                       Assert.DoesNotContain("Line 62", Pages(0))
                       ' The last line, the author, also heads the article.
                       Once(String.Join("", Pages), Numbered("Line {0}", 1, 89))
                   End Sub)
    End Sub

End Class
