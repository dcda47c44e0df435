' Drives the album pages, the lyric search and the lyric view of the main form. Navigation buttons
' move the "Alba" binding position of DsEncyklopedie, and Position then refreshes the cover, the
' song and owner grids and the button states, keeping the current album number in OD.SerNum. A
' lyric search rebuilds DsLoad.Texty from DsEncyklopedie.Texty and Skladby while the grid is
' unbound, and FindFinishedL binds it again and writes the caption. The result list can be printed
' page by page through the fields a, Pages and pLine, or opened into the lyric view, where
' memRelation holds the song being shown.
Imports System.Reflection.Assembly
Imports System.GC
Imports System.Runtime.InteropServices
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports Music_Encyclopedia.modMain

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub dgOwners_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgOwners.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The Go button is enabled only when the clicked owner's contact is a link that
            ' RunLink can open.
            cmdGoO.Enabled = isHyperLink(getCurrentRow(DsLoad.Owners)("Contact").ToString)

        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            RemoveOwner()

        End If

    End Sub
    Private Sub cmdRemoveO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveO.Click
        RemoveOwner()

    End Sub
    Private Sub RemoveOwner()
        ' AcceptChanges right after Delete removes the row outright, so the grid and later row
        ' counts no longer see it as a Deleted row.
        getCurrentRow(DsLoad.Owners).Delete()
        DsLoad.Owners.AcceptChanges()
        cmdRemoveO.Enabled = IIf(dgOwners.VisibleRowCount = 1, False, True)
        cmdGoO.Enabled = False
        ' The owner combo is reloaded so that it matches the owner list after the removal.
        loadCombo(cboOwner, DsEncyklopedie.Owners, "Owner")
        Inform(If(bLge, "Vlastník odstraněn.", "Owner was removed."))

    End Sub
    Private Sub cmdGoO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoO.Click
        RunLink()

    End Sub
    ''' <summary>
    ''' Opens the link, by default the contact of the current owner.
    ''' </summary>
    Private Sub RunLink(Optional ByVal Link As String = Nothing)
        If Link Is Nothing Then Link = getCurrentRow(DsLoad.Owners)("Contact").ToString
        If Not Link.StartsWith("http") And Link.StartsWith("www") Then Link = "http://" & Link
        If Not Link.StartsWith("mailto") And Link.Contains("@") Then Link = "mailto:" & Link
        Process.Start(Link)

    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextO.Click, cmdNextA.Click, cmdNextS.Click
        countPosition(1)

    End Sub
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackO.Click, cmdBackA.Click, cmdBackS.Click
        countPosition(-1)

    End Sub
    Private Function countPosition(ByVal Posun As Integer) As Integer
        ' Moves relative to the current binding position, so +1 is the next album and -1 the
        ' previous one; Position itself handles the button states at the ends.
        Position(Me.BindingContext(DsEncyklopedie, "Alba").Position + Posun)

    End Function
    Private Sub loadAlbum()
        Dim selCD As String = ""
        ' An empty encyclopedia goes through Position, which adds a new album instead of moving.
        If DsEncyklopedie.Alba.Count = 0 Then Position(0)
        If DsLoad.Alba.Count <> 0 Then selCD = getCurrentRow(DsLoad.Alba)("SerNum")
        ' Repositions only when the album selected in DsLoad.Alba differs from the one already
        ' shown, and falls back to the first album when nothing is selected.
        If selCD <> OD.SerNum Then
            If DsLoad.Alba.Count = 0 Or selCD = "" Then
                Position(0)
            Else
                With DsEncyklopedie.Alba
                    Position(.Rows.IndexOf(CType(.FindBySerNum(selCD), DataRow)))
                End With
            End If
        End If

    End Sub
    Private Sub Position(ByVal Pozice As Integer)
        ' All back/next buttons are switched off first, and the "back" and "next" calls below only
        ' switch on what applies. Position 0 of 3 enables only Next, position 2 of 3 only Back,
        ' and position 1 both.
        StateBackNext("off")
        clearAlbumEPD()
        If DsEncyklopedie.Alba.Count = 0 Then
            ' With no album at all, a new one is started instead of moving the binding.
            AddAlbum()
        Else
            With Me.BindingContext(DsEncyklopedie, "Alba")
                .Position = Pozice
                If .Position <> 0 Then StateBackNext("back")
                If .Position <> .Count - 1 Then StateBackNext("next")
            End With
            Dim row As DataRow = getCurrAlbumRow("Alba")
            ' A row still in the Added state is an unsaved new album, which decides the caption,
            ' the hint and which buttons are enabled below.
            Dim state As Boolean = IIf(row.RowState = DataRowState.Added, True, False)
            OD.SerNum = row("SerNum")
            picCover.Image = ItemToImage(row("obrazek"))
            ' The "no picture" text box shows only when the album has no stored cover.
            txtPic.Visible = IIf(IsDBNull(row("obrazek")), True, False)
            If state Then
                gbxAlbum.Text = If(bLge, "Pohled na nové album", "View to new album")
                Inform("...click on SAVE album")

            Else
                gbxAlbum.Text = If(bLge, "Pohled na vybrané album", "View to selected album")
                Inform("...click on ADD new album")

            End If
            ' The song and owner lists of the new current album are loaded before the grids are
            ' bound and their captions and totals are computed.
            loadSongs()
            loadOwners()
            AssignDataGrids()
            SetDGCaption()
            cmdPrintA.Enabled = Not state
            cmdAddA.Enabled = Not state
            cmdRemoveA.Enabled = True
            cmdSaveA.Enabled = state
            cmdSaveS.Enabled = Not state
            cmdSaveO.Enabled = Not state
        End If

    End Sub
    Private Sub AssignDataGrids()
        dgSongs.DataSource = DsLoad.Skladby
        dgOwners.DataSource = DsLoad.Owners

    End Sub
    Private Sub SetDGCaption()
        Dim Length, Secs As Integer
        Dim rowS As dsLoadA.SkladbyRow
        For Each rowS In DsLoad.Skladby
            ' Sums the playing time of all songs not marked deleted, each stored as
            ' "minutes:seconds", e.g. "3:45" adds 3*60+45 = 225 seconds.
            If rowS.RowState <> DataRowState.Deleted Then
                If Not rowS.IsMinutesNull Then
                    Dim lin() As String = Split(rowS.Minutes, ":")
                    ' A value that does not split into exactly two parts, such as "225" or
                    ' "1:02:05", is skipped and adds nothing.
                    If UBound(lin) <> 1 Then GoTo moc
                    ' A non-numeric part counts as zero, so "x:30" adds only 30 seconds.
                    Secs = IIf(IsNumeric(lin(0)), lin(0), 0)
                    Length = Length + Secs * 60
                    Secs = IIf(IsNumeric(lin(1)), lin(1), 0)
                    Length = Length + Secs
                End If
moc:
            End If
        Next
        ' The total is shown as a time of day past midnight, e.g. 3725 seconds prints as 1:02:05
        ' in the long time format; only the time part is shown, so totals of 24 hours or more wrap
        ' around.
        dgSongs.CaptionText = Me.txtAlbum.Text & "  (" & Me.txtSerNum.Text & ")  " & DateTime.Today.AddSeconds(Length).ToLongTimeString & ""
        dgOwners.CaptionText = Me.txtAlbum.Text & "  (" & Me.txtSerNum.Text & ")  "
        ' Remove stays disabled when the grid shows a single row.
        cmdRemoveS.Enabled = IIf(dgSongs.VisibleRowCount = 1, False, True)
        cmdRemoveO.Enabled = IIf(dgOwners.VisibleRowCount = 1, False, True)

    End Sub
    Private Sub StateBackNext(ByVal What As String)
        Dim Back As Boolean
        Dim NextEnabled As Boolean
        ' The "back" and "next" cases switch on their own button and keep the other one as it
        ' stands on the album tab, which keeps the earlier "off" or "back" result when Position
        ' calls them in order.
        Select Case What
            Case "off"
                Back = False
                NextEnabled = False
            Case "back"
                Back = True
                NextEnabled = cmdNextA.Enabled
            Case "next"
                NextEnabled = True
                Back = cmdBackA.Enabled
        End Select
        ' The same back/next state is copied to the album, song and owner tabs, so all three stay
        ' in step.
        cmdBackA.Enabled = Back
        cmdNextA.Enabled = NextEnabled
        cmdBackS.Enabled = Back
        cmdNextS.Enabled = NextEnabled
        cmdBackO.Enabled = Back
        cmdNextO.Enabled = NextEnabled

    End Sub
    Private Sub ResizeAlbum()
        tbcAlbum.Width = TabControl.Width + 3
        tbcAlbum.Height = TabControl.Height - 25
        ' Centers each group box in its tab page, shifted 9 pixels left; the grids and button
        ' panels follow the group box height.
        gbxAlbum.Left = CInt(tbpDisc.Width / 2) - CInt(gbxAlbum.Width / 2) - 9
        gbxAlbum.Top = CInt(tbpDisc.Height / 2) - CInt(gbxAlbum.Height / 2)
        gbxSongs.Left = CInt(tbpSongs.Width / 2) - CInt(gbxSongs.Width / 2) - 9
        gbxSongs.Height = tbpSongs.Height - 18
        dgSongs.Height = gbxSongs.Height - 56
        panSongs.Top = gbxSongs.Height - 24
        gbxOwners.Left = CInt(tbpOwners.Width / 2) - CInt(gbxOwners.Width / 2) - 9
        gbxOwners.Height = tbpOwners.Height - 18
        dgOwners.Height = gbxOwners.Height - 56
        panOwners.Top = gbxOwners.Height - 24

    End Sub
    Private Sub tbcAlbum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcAlbum.SelectedIndexChanged
        ' Tab 0 is the album, tab 1 the songs and tab 2 the owners; the grid caption with the
        ' album name and total time is refreshed before a grid tab is shown.
        Select Case tbcAlbum.SelectedIndex
            Case 0
                Inform(If(bLge, "...zvolte Uložit album", "...click on SAVE album"))

            Case 1
                SetDGCaption()
                Inform(If(bLge, "...dvoj-klikněte na skladbu", "...dblClick on Song list for Lyric"))

            Case 2
                SetDGCaption()
                Inform(If(bLge, "...zvolte Uložit vlastníky", "...click on SAVE owners"))

        End Select
        ResizeAlbum()

    End Sub
    Private Sub showFindL()
        ' The caption is written without the album number, and the search fields are then reset,
        ' with the album number prefilled from the album now shown.
        FindFinishedL(False)
        Inform(If(bLge, "...zvolte Najít skladby", "...click on FIND lyrics"))
        cboSerNumL.Text = ""
        cboSongL.Text = ""
        cboLinguaL.Text = ""
        txtPartL.Text = ""
        chkRelation.Checked = False
        If OD.SerNum <> "" Then cboSerNumL.Text = OD.SerNum

    End Sub
    Private Sub loadFindL()
        FindLyric()

    End Sub
    Private Sub cmdFindL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindL.Click
        FindLyric()
        FindFinishedL(True)
        Inform(If(bLge, "...dvoj-klikněte v seznamu", "...dblClick on Lyric list to open"))

    End Sub
    Private Sub FindLyric()
        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim Filter As String = ""
        ' Song and language must match exactly; fixApo is applied before each value goes between
        ' the apostrophes of the row filter.
        If cboSongL.Text <> "" Then Filter = Filter & "Song = '" & fixApo(cboSongL.Text) & "'"
        If cboLinguaL.Text <> "" Then
            If Filter <> "" Then Filter = Filter & " AND "
            Filter = Filter & "Lingua = '" & fixApo(cboLinguaL.Text) & "'"
        End If

        'integrated filter for lyric
        Dim viewSongs As New DataView(DsEncyklopedie.Texty)
        Dim song As String

        'filtra na celou skladbu
        viewSongs.RowFilter = Filter
        ' Results are rebuilt from scratch on every search: the table is cleared while the grid
        ' still shows it, so the grid drops its selected rows, and the grid lets go of the table
        ' until FindFinishedL binds it again.
        DsLoad.Texty.Clear()
        dgLyric.DataSource = Nothing

        Dim Row1L As DataRowView
        ' Each candidate passes two more tests in code: a case-insensitive search for the typed
        ' part in the lyric, and, when an album number is given, a check that Skladby has that
        ' song on that album.
        For va As Integer = 0 To viewSongs.Count - 1
            Row1L = viewSongs(va)
            song = viewSongs(va)("Song").ToString
            Dim zapis As Boolean = True

            'filtra na text skladby
            If txtPartL.Text <> "" Then
                If InStr(viewSongs(va)("Lyric").ToString, txtPartL.Text, CompareMethod.Text) = 0 Then zapis = False
            End If

            'filtra na cislo alba
            If cboSerNumL.Text <> "" Then
                Dim viewLyric As New DataView(DsEncyklopedie.Skladby)
                ' Finds the song on the chosen album; no matching song row drops the lyric from
                ' the results.
                viewLyric.RowFilter = "SerNum = '" & fixApo(cboSerNumL.Text) & "' AND Song = '" & fixApo(song) & "'"
                If viewLyric.Count = 0 Then zapis = False
                viewLyric.Dispose()
            End If
            If zapis Then
                Dim RowT As dsLoadA.TextyRow
                RowT = DsLoad.Texty.NewTextyRow
                RowT.Song = Row1L.Row("Song")
                RowT.Lingua = Row1L.Row("Lingua")
                RowT.Title = Row1L.Row("Title")
                Dim Relations As New DataView(DsEncyklopedie.Skladby)
                ' Relation is the number of Skladby rows with this song, i.e. on how many album
                ' tracks the lyric is used; e.g. a song on two albums shows 2.
                Relations.RowFilter = "Song = '" & fixApo(song) & "'"
                RowT.Relation = Relations.Count
                Relations.Dispose()
                DsLoad.Texty.AddTextyRow(RowT)

            End If
            Row1L = Nothing
        Next
        viewSongs.Dispose()
        ' The wait cursor stays on while the form is still loading.
        If Not Loading Then Cursor = Cursors.Default

    End Sub
    Private Sub FindFinishedL(Optional ByVal bDiscNumber As Boolean = False)
        ' The grid is read-only, so it offers no new row, also when nothing is found.
        DsLoad.Texty.DefaultView.AllowNew = False
        dgLyric.DataSource = DsLoad.Texty
        ' The caption repeats the search key as album;song;language;part;relation, e.g. "3 lyrics
        ' found with key=;Yesterday;en;;"; the album number is included only when bDiscNumber is
        ' True.
        dgLyric.CaptionText = "     " & DsLoad.Texty.Count & If(bLge, " textů nalezeno podle klíče=", " lyrics found with key=") & _
            IIf(bDiscNumber, cboSerNumL.Text, "") & ";" & cboSongL.Text & ";" & cboLinguaL.Text & ";" & txtPartL.Text & ";" & _
            IIf(chkRelation.Checked, chkRelation.Text, "")
        ' Printing is offered only when at least one lyric was found.
        cmdPrintL.Enabled = IIf(DsLoad.Texty.Count = 0, False, True)

    End Sub
    Private Sub cmdPrintL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintL.Click
        Tisk("FindLyric")
    End Sub

    Private Sub PrintDocument_PrintPageFindLyric(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Fonts are created for each page printed.
        Dim fontTitle24 As New Font("Tahoma", 24, FontStyle.Bold)
        Dim fontTitle11 As New Font("Tahoma", 11, FontStyle.Bold Or FontStyle.Underline)
        Dim font7 As New Font("Tahoma", 7, FontStyle.Bold)
        Dim font10Bold As New Font("Tahoma", 10, FontStyle.Bold)
        Dim font10Reg As New Font("Tahoma", 10, FontStyle.Regular)
        Dim font10Ita As New Font("Tahoma", 10, FontStyle.Italic)
        Dim font10Bold2 As New Font("Tahoma", 10, FontStyle.Bold)
        ' Pages and pLine carry over between calls for one print job, so each call continues from
        ' the row where the previous page stopped.
        a = 0
        Pages += 1
        ' Page rows are 25 units apart and a page is full when the offset reaches 925, so 37 rows
        ' fit per page. When printing a page range, this pass only counts pages without drawing
        ' and sets pLine to the ID2 of the first row on FromPage. "(SP)" in pLine means printing
        ' starts from the first row.
        If PrintDocument.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages And pLine = "(SP)" Then
            For Each rowT As dsLoadA.TextyRow In DsLoad.Texty.Rows
                a += 25
                If Pages >= PrintDocument.PrinterSettings.FromPage Then
                    a = 0
                    pLine = rowT.ID2.ToString
                    Exit For
                End If
                If a = 925 Then
                    Pages += 1
                    a = 0

                End If
            Next rowT
        End If

        With e.Graphics
            ' Every page gets the same header: logo, title, program name, version, date and the
            ' column headings above a rule at y = 165.
            .DrawImage(My.Resources.Main, New Rectangle(55, 55, 70, 70))
            .DrawString(OD.Title, fontTitle24, Brushes.Black, 120, 60)
            .DrawString("Music Encyklopedia", fontTitle11, Brushes.Black, 125, 100)
            .DrawString(If(bLge, "Verze.", "Version.") & OD.Build, font7, Brushes.Black, 650, 100)
            .DrawString(Today.ToShortDateString, font7, Brushes.Black, 650, 110)
            .DrawString(If(bLge, "Skladba", "Song"), font10Bold, Brushes.Black, 50, 150)
            .DrawString(If(bLge, "Jazyk", "Language"), font10Bold, Brushes.Black, 300, 150)
            .DrawString(If(bLge, "Text", "Lyric"), font10Bold, Brushes.Black, 400, 150)
            .DrawString(If(bLge, "Propojeno", "Relations"), font10Bold, Brushes.Black, 650, 150)
            .DrawLine(New Pen(Brushes.Black, 2), 50, 165, 715, 165)

            Dim Print As Boolean
            For Each rowT As dsLoadA.TextyRow In DsLoad.Texty
                ' Drawing starts at the row whose ID2 was saved in pLine, or at the first row for
                ' "(SP)", and continues to the end of the table or of the page.
                If pLine = rowT.ID2.ToString Or pLine = "(SP)" Then Print = True
                If Print Then
                    ' A full page ends before this row, which starts the next page.
                    If a = 925 Then
                        ' The page number goes in the bottom corner, and the row that did not fit
                        ' is saved in pLine so the next call starts with it.
                        .DrawString(Pages, font10Bold2, Brushes.Black, 750, 1100)
                        pLine = rowT.ID2.ToString
                        If PrintDocument.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then
                            ' When printing a page range, the job ends after ToPage without asking
                            ' for more pages.
                            If Pages >= PrintDocument.PrinterSettings.ToPage Then Exit Sub
                        End If
                        e.HasMorePages = True
                        Exit Sub
                    End If
                    a += 25
                    ' The first row lands at y = 175 and each next one 25 units lower, in the
                    ' song, language, lyric title and relation columns.
                    .DrawString(rowT.Song, font10Reg, Brushes.Black, 50, 150 + a)
                    .DrawString(rowT.Lingua, font10Reg, Brushes.Black, 300, 150 + a)
                    .DrawString(rowT.Title, font10Reg, Brushes.Black, 400, 150 + a)
                    .DrawString(rowT.Relation.ToString, font10Reg, Brushes.Black, 650, 150 + a)
                End If
            Next rowT
            ' After the last row, the search caption is printed 30 units below as a summary.
            a += 30
            .DrawString(Trim(dgLyric.CaptionText), font10Bold2, Brushes.Black, 50, 150 + a)

            ' A single-page print carries no page number.
            If Pages > 1 Then
                .DrawString(Pages, font10Bold2, Brushes.Black, 750, 1100)
            End If
        End With

    End Sub
    Private Sub dgLyric_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgLyric.MouseUp
        ' A right click removes the row from the result list only; DsEncyklopedie is not touched,
        ' and AcceptChanges drops the row so Count and the Print button follow.
        If e.Button = Windows.Forms.MouseButtons.Right And dgLyric.VisibleRowCount > 0 Then
            getCurrentRow(DsLoad.Texty).Delete()
            DsLoad.Texty.AcceptChanges()
            cmdPrintL.Enabled = IIf(DsLoad.Texty.Count = 0, False, True)
        End If
        ' The button of the last click is kept so that only a left double-click opens a lyric.
        LeftClick = IIf(e.Button = Windows.Forms.MouseButtons.Left, True, False)

    End Sub
    Private Sub dgLyric_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLyric.DoubleClick
        If LeftClick Then
            Dim Row As DataRow = getCurrentRow(DsLoad.Texty)
            If Not IsNothing(Row) Then
                ' Switches to tab index 5 and shows the chosen song there.
                TabControl.SelectedIndex = 5
                If Not IsDBNull(Row("Song")) Then loadLyric(Row("Song"))
            End If
        End If

    End Sub

    Private Sub chkRelation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRelation.CheckedChanged
        ' Checking the box clears the album number and disables its box, so the search is not
        ' limited to one album.
        If chkRelation.Checked Then
            cboSerNumL.Text = ""
            cboSerNumL.Enabled = False
            cboSerNumL.BackColor = SelCol.DisabledColor
        Else
            cboSerNumL.Enabled = True
            cboSerNumL.BackColor = SelCol.BoxColor
        End If

    End Sub
    Private Sub ResizeFindL()
        gbxFindL.Width = tbpFindL.Width - 29
        dgLyric.Width = tbpFindL.Width - 29
        dgLyric.Height = tbpFindL.Height - 90
        ' The width beyond 613 pixels is split into five equal extra amounts; each field grows by
        ' one amount and moves right by one per field before it. E.g. width 1113 gives a = 100, so
        ' cboSongL.Left is 236 and cboLinguaL.Left is 472.
        a = (Me.Width - 613) / 5
        cboSerNumL.Width = 136 + a
        lblSongL.Left = 144 + a
        cboSongL.Left = 136 + a
        cboSongL.Width = 136 + a
        lblLinguaL.Left = 280 + (2 * a)
        cboLinguaL.Left = 272 + (2 * a)
        cboLinguaL.Width = 112 + a
        lblPartL.Left = 392 + (3 * a)
        txtPartL.Left = 384 + (3 * a)
        txtPartL.Width = 112 + a
        chkRelation.Left = 504 + (4 * a)
        ' The Find and Print buttons stay pinned near the right edge of the group box.
        cmdFindL.Left = gbxFindL.Width - 96
        cmdPrintL.Left = gbxFindL.Width - 88

    End Sub
    Private Sub cmdAddLyric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddLyric.Click

        Dim Finished As Boolean
        Dim Temp As String
        Dim message As String = ""
        Temp = ""
        ' Asks again, showing the previous answer and a message, for as long as getRowLingua finds
        ' a row for the entered language; an empty answer, as Cancel gives, ends without adding.
        Do
            Temp = InputBox(message & NR & NR & If(bLge, "Vložte nový jazyk překladu:", "Enter new language of translation:"), If(bLge, "Nový překlad", "New translation"), Temp)
            If Temp = "" Then Exit Sub
            If IsNothing(getRowLingua(Temp)) Then Finished = True Else message = If(bLge, "Jazyk ", "Language ") & UCase(Temp) & If(bLge, " již existuje.", " already exists.")
        Loop Until Finished

        ' The new translation is added to the encyclopedia under the song in memRelation and
        ' offered in both language boxes, with the right one switched to it.
        DsEncyklopedie.Texty.AddTextyRow(Temp, txtLyric2.Text, memRelation, "")
        ONOFF(3, True)
        cboLingua1.Items.Add(Temp)
        cboLingua2.Items.Add(Temp)
        cboLingua2.Text = Temp
        txtTitle2.Text = memRelation
        txtLyric2.Text = ""
        ' The search combos are reloaded so the new language and song can be searched for at once.
        loadCombo(cboLinguaL, DsEncyklopedie.Texty, "Lingua")
        loadCombo(cboSongL, DsEncyklopedie.Texty, "Song")
        Inform(If(bLge, "Nový překlad přidán.", "New translation added."))
        ' Marks the encyclopedia as changed.
        OD.Adjusted = True

    End Sub
    Private Sub cmdFindLyric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindLyric.Click
        FindText(txtLyric1)

    End Sub
    Private Sub loadLyric(ByVal Song As String)
        Inform(If(bLge, "...zvolte Přidat text", "...click on ADD lyric"))
        Dim View As DataView
        Dim Row As DataRow
        ' An empty song name means the current row of the result list; a row without a song just
        ' clears the lyric boxes.
        If Song = "" Then
            Row = getCurrentRow(DsLoad.Texty)
            If Not IsDBNull(Row("Song")) Then
                Song = Row("Song")
            Else
                ClearLyricBoxes()
                Exit Sub
            End If
        End If

        ' The song already shown is not reloaded, so its boxes and any edits stay as they are.
        If Song = memRelation Then Exit Sub

        ' Pending edits are saved while memRelation still names the previous song, and only then
        ' is the new song taken over.
        saveModLyric()
        memRelation = Song
        ClearLyricBoxes()
        ONOFF(3, True)
        View = New DataView(DsEncyklopedie.Texty)
        View.RowFilter = "Song = '" & fixApo(Song) & "'"
        ' Both language boxes list every language of the song from DsEncyklopedie.Texty, in view
        ' order.
        If View.Count <> 0 Then
            Dim Row2 As DataRowView
            For vv As Integer = 0 To View.Count - 1
                Row2 = View(vv)
                cboLingua1.Items.Add(Row2.Row("Lingua"))
                cboLingua2.Items.Add(Row2.Row("Lingua"))
                Row2 = Nothing
            Next
        End If
        View.Dispose()
        ' The first language goes to the left box and the second, if there is one, to the right
        ' box, e.g. with "cz" and "en" the left shows cz and the right en.
        If cboLingua1.Items.Count > 0 Then cboLingua1.Text = cboLingua1.Items(0)
        If cboLingua2.Items.Count > 1 Then cboLingua2.Text = cboLingua2.Items(1)

    End Sub
    Private Sub ClearLyricBoxes()
        cboLingua1.Text = ""
        cboLingua2.Text = ""
        cboLingua1.Items.Clear()
        cboLingua2.Items.Clear()
        ' Parts 1 to 3 of the lyric view are switched off, and the scroll position and both texts
        ' are reset.
        ONOFF(1, False)
        ONOFF(2, False)
        ONOFF(3, False)
        Scrol.Value = 0
        txtLyric1.Text = ""
        txtLyric2.Text = ""
        ' The group caption names the song in memRelation, so it still shows the previous song
        ' until memRelation is updated.
        gbxLyric1.Text = If(bLge, "Text a jeho překlady", "Lyric and its translations") & ":   " & memRelation

    End Sub

End Class
