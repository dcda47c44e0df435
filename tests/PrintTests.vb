Imports Music_Encyclopedia

''' <summary>
''' Every print job reaches the printer: the printer stand-in is CUPS with its cups-pdf printer,
''' which writes each job as a PDF file into the folder PDF of the user's home.
''' </summary>
Public Class PrintTests

    Private Shared ReadOnly Property PdfFolder As String
        Get
            Dim User = File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(p) p(0) = Environment.UserName)
            Return Path.Combine(User(5), "PDF")
        End Get
    End Property

    ''' <summary>Runs the print job, answering the print dialog with OK, and gives the text of the
    ''' PDF it made, pages parted by form feeds.</summary>
    Private Shared Function Printed(ByVal Job As Action, ByVal ParamArray Steps() As Action(Of Form)) As String
        Dim Before As New HashSet(Of String)(If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder), {}))
        Answering(Job, If(Steps.Length = 0, {Click("OK")}, Steps))
        Dim Made As String = Nothing
        WaitFor(Function()
                    Made = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder).FirstOrDefault(Function(p) Not Before.Contains(p)), Nothing)
                    Return Made IsNot Nothing AndAlso New FileInfo(Made).Length > 0 AndAlso File.ReadAllText(Made).TrimEnd.EndsWith("%%EOF")
                End Function)
        Using Reader = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Made & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return Reader.StandardOutput.ReadToEnd
        End Using
    End Function

    Private Shared Function Opened() As frmMain
        NewDatabase("Band")
        Dim f = StartAndOpen("Band")
        Return f
    End Function

    <Fact>
    Sub PrintsTheListOfFoundAlbumsAndTheChosenItems()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindA
                       f.cmdFindA.PerformClick()
                       Assert.Matches("CD-1\s+First\s+1999\s+LP", Printed(Sub() f.cmiList.PerformClick()))
                       Dim Items As String = Printed(Sub() f.cmiItems.PerformClick(),
                                                     Sub(Window) Window.BeginInvoke(New MethodInvoker(Sub()
                                                                                                          CType(Window, frmPrint).cmdAll.PerformClick()
                                                                                                          CType(Window, frmPrint).cmdPrint.PerformClick()
                                                                                                          Window.Close()
                                                                                                      End Sub)), Click("OK"))
                       Assert.Contains("Disk number: CD-1", Items)
                       Assert.Matches("songs:\s+Opening - \(3:45\); Closing - \(4:15\);", Items)
                       Assert.Contains("Owner One - www.owner.example", Items)
                   End Sub)
    End Sub

    <Fact>
    Sub ItemsAreNotPrintedWithNoFieldMarked()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindA
                       f.cmdFindA.PerformClick()
                       Dim Before As Integer = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder).Length, 0)
                       Dim Said As New List(Of String)
                       Answering(Sub() f.cmiItems.PerformClick(),
                                 Sub(Window) Window.BeginInvoke(New MethodInvoker(Sub()
                                                                                      ' All marked, then none.
                                                                                      CType(Window, frmPrint).cmdAll.PerformClick()
                                                                                      CType(Window, frmPrint).cmdAll.PerformClick()
                                                                                      CType(Window, frmPrint).cmdPrint.PerformClick()
                                                                                      Window.Close()
                                                                                  End Sub)), Read(Said, "OK"))
                       Assert.StartsWith("Print items of album", Said(0))
                       Threading.Thread.Sleep(2000)
                       Assert.Equal(Before, If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder).Length, 0))
                   End Sub)
    End Sub

    <Fact>
    Sub PrintsAnAlbumWithItsSongs()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpAlbum
                       Dim Sheet As String = Printed(Sub() f.cmdPrintA.PerformClick())
                       Assert.Contains("LP album First", Sheet)
                       Assert.Matches("1\.\s+Opening", Sheet)
                       Assert.Matches("2\.\s+Closing", Sheet)
                   End Sub)
    End Sub

    <Fact>
    Sub PrintsTheListOfFoundLyricsAndALyric()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindL
                       f.cmdFindL.PerformClick()
                       Assert.Matches("Opening\s+English\s+Opening\s+1", Printed(Sub() f.cmdPrintL.PerformClick()))
                       DoubleClickOn(f.dgLyric)
                       Assert.Contains("Words of the opening", Printed(Sub() f.cmdPrintLyric.PerformClick()))
                   End Sub)
    End Sub

    <Fact>
    Sub PrintsTheBand()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpBand
                       Dim Sheet As String = Printed(Sub() f.cmdPrintM.PerformClick())
                       Assert.Contains("Member One", Sheet)
                       Assert.Contains("guitar", Sheet)
                   End Sub)
    End Sub

    <Fact>
    Sub ALongArticleContinuesOnTheNextPage()
        OnUIThread(Sub()
                       NewHome()
                       Using ds = ReadDatabase(NewDatabase("Band"))
                           ds.Biography(0).Bio = String.Join(vbCrLf, Enumerable.Range(1, 80).Select(Function(n) "Line " & n))
                           ds.WriteXml(Path.Combine(DataFolder, "Band.hes"))
                       End Using
                       Dim f = StartAndOpen("Band")
                       f.TabControl.SelectedTab = f.tbpBio
                       Dim Pages As String() = Printed(Sub() f.cmdPrintBio.PerformClick()).Split(CChar(vbFormFeed)).Where(Function(p) p.Trim <> "").ToArray
                       Assert.Equal(2, Pages.Length)
                       Assert.Matches("Line 1\s", Pages(0))
                       Assert.DoesNotContain("Line 62", Pages(0))
                       Assert.Matches("Line 62\s", Pages(1))
                       Assert.Matches("Line 80\s", Pages(1))
                   End Sub)
    End Sub

End Class
