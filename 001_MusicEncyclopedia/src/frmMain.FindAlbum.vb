Imports System.IO 
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "commands"
    ''' <summary>
    ''' When Data were changed
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Er collects the result of all three checks, so every empty field gets its error icon in
        ' one pass rather than stopping at the first.
        Dim Er As Boolean
        If txtArtist.Text = "" Then
            EPD.SetError(txtArtist, If(bLge, "Vložte jméno umělce/skupiny.", "Enter name of artist/band."))
            Er = True
        End If
        If txtFounder.Text = "" Then
            EPD.SetError(txtFounder, If(bLge, "Vložte jméno zakladatele.", "Enter name of founder."))
            Er = True
        End If
        If txtContact.Text = "" Then
            EPD.SetError(txtContact, If(bLge, "Vložte nějaký kontakt.", "Enter any contact."))
            Er = True
        End If
        ' Nothing is written while any required field is empty, and the error icons stay until a
        ' later save passes all checks.
        If Er Then
            Inform(If(bLge, "Nastala chyba.", "Error happened."), -1)
            Exit Sub
        End If

        EPD.SetError(txtArtist, "")
        EPD.SetError(txtFounder, "")
        EPD.SetError(txtContact, "")

        With DsEncyklopedie.Main(0)
            .umelec = txtArtist.Text
            .zakladatel = txtFounder.Text
            .kontakt = txtContact.Text
            .prehravac = txtPlayer.Text
            ' The password is replaced only when "new password" is ticked, and it is stored as the
            ' output of Cipher, not as typed.
            If chkNew.Checked = True Then
                .heslo = Cipher(txtNew.Text)
            End If
            ' There are three picture outcomes. Ticked with an image location loads the file bytes
            ' into uvod, ticked with no location leaves the stored picture as it is, and unticked
            ' sets it to null.
            If chkPic.Checked Then
                If picUvod.ImageLocation <> "" Then .uvod = FileToByte(picUvod.ImageLocation)
            Else
                .SetuvodNull()
            End If
        End With
        chkNew.Checked = False 'remove new password" from text boxes
        OD.Adjusted = True
        Inform(If(bLge, "Změny uloženy.", "Changes were saved."), -1)
    End Sub

    ''' <summary>
    ''' Scrambles the text with a keystream that restarts from the same seed on every call, so equal
    ''' input always gives equal output. Only line feed, carriage return and codes 32 to 126 and 160
    ''' to 254 are changed. Any other character is copied unchanged and does not advance the
    ''' keystream.
    ''' </summary>
    Private Function Cipher(ByVal Text As String) As String
        Dim Text1 As String
        '----
        ' Cast textu jak je uložen ve vaší databázi, funkce ho zašifruje
        Dim i As Integer, j As Integer
        Dim ch As Integer
        Dim ka1 As Integer, kb1 As Integer
        Dim b As Integer, c As Integer, d As Integer
        Dim k1 As Integer
        Text1 = Text
        k1 = 9
        ka1 = 732
        kb1 = 85
        '------
        ' sem dam pořadné hodnoty nastavené na počáteční hodnoty
        b = k1
        ' With the values above, c = 732*4+1 = 2929 and d = 85*2+1 = 171, which are the multiplier
        ' and increment of the generator step below.
        c = (ka1 * 4 + 1) Mod 32768
        d = (kb1 * 2 + 1) Mod 32768

        For i = 1 To Len(Text1)
            ' tady se projde každé písmeno v textu zvlášť a zašifruje se
            ch = Asc(Mid(Text1, i, 1))  ' vrátí podle pozice kód
            ' Packs the accepted characters into one index range: 10 gives 0, 13 gives 1, 32 to
            ' 126 give 2 to 96, and 160 to 254 give 97 to 191. An index of -1 marks a character to
            ' leave alone.
            Select Case ch
                Case 10
                    j = 0
                Case 13
                    j = 1
                Case 32 To 126
                    j = ch - 30
                Case 160 To 254
                    j = ch - 63
                Case Else
                    j = -1
            End Select
            If j >= 0 Then
                ' Worked example for a leading space: j = 2, b = (9*2929+171) Mod 32768 = 26532,
                ' 26532 And 191 = 164, and 164 Xor 2 = 166, which lies in 97 to 191, so the
                ' character becomes code 166+63 = 229.
                b = (b * c + d) Mod 32768
                j = (b And 191) Xor j
                Select Case j
                    Case 0
                        ch = 10
                    Case 1
                        ch = 13
                    Case 2 To 96
                        ch = j + 30
                    Case 97 To 191
                        ch = j + 63
                End Select
                ' Mid$ used as a statement overwrites one character in place, so the text keeps
                ' its length.
                Mid$(Text1, i, 1) = Chr(ch)
            End If
        Next i
        Cipher = Text1
    End Function
#End Region
#Region "Resizes"
    Private Sub ResizeAdmin()
        ' The admin box's right edge sits 15 px left of the tab page's centre, and the colours box
        ' starts 7 px left of it, with both boxes vertically centred. On a page 800 px wide, the
        ' colours box starts at 393.
        gbxAdmin.Left = CInt(tbpAdmin.Width / 2) - gbxAdmin.Width - 15
        gbxAdmin.Top = CInt(tbpAdmin.Height / 2) - CInt(gbxAdmin.Height / 2) - 1
        gbxColors.Left = CInt(tbpAdmin.Width / 2) - 7
        gbxColors.Top = CInt(tbpAdmin.Height / 2) - CInt(gbxColors.Height / 2) - 1
    End Sub
    Private Sub ResizeFindA()
        gbxFindA.Width = tbpFindA.Width - 29
        dgAlbum.Width = tbpFindA.Width - 29
        dgAlbum.Height = tbpFindA.Height - 90
        ' a is set to one fifth of the form width beyond 613 px, and each combo box grows by that
        ' amount, so every later column shifts right by one more a. For a form 1113 px wide, a =
        ' 100, cboAlbum is 236 px wide and cboSong starts at 236.
        a = (Me.Width - 613) / 5
        cboAlbum.Width = 136 + a
        lblSong.Left = 144 + a
        cboSong.Left = 136 + a
        cboSong.Width = 136 + a
        lblOwner.Left = 280 + 2 * a
        cboOwner.Left = 272 + 2 * a
        cboOwner.Width = 112 + a
        lblKind.Left = 392 + 3 * a
        cboKind.Left = 384 + 3 * a
        cboKind.Width = 104 + a

        cmdYear.Left = 489 + 4 * a
        cboYear.Left = 518 + 4 * a
        cboYear.Width = 56 + a

        ' Both buttons stay anchored to the right edge of the resized group box.
        cmdFindA.Left = gbxFindA.Width - 96
        cmdPrint.Left = gbxFindA.Width - 88
    End Sub
#End Region
#Region "tbpFindAlb"
    ''' <summary>
    ''' FindFinished rebinds the grid to the last results and builds its caption from the combo
    ''' texts before they are cleared below, so the caption still shows the previous key.
    ''' </summary>
    Private Sub showFindA()
        FindFinished()
        Inform(If(bLge, "...zvolte Najít alba", "...click on FIND albums"), -1)
        cboAlbum.Text = ""
        cboSong.Text = ""
        cboOwner.Text = ""
        cboKind.Text = ""
        cboYear.Text = ""
    End Sub
#Region "Aplikuje Filtr do komponenty DataGrid-TabFindA"
    Private Sub loadFindA()
        ' Only refills the result table. The grid stays unbound until FindFinished runs.
        FindAlbum()
    End Sub

#End Region
    ''' <summary>
    ''' Load album etc in TabFindAlb
    ''' </summary>
    ''' <param name="Combo">changed combobox</param>
    ''' <param name="tab">table used to pick up data</param>
    ''' <param name="sColumn">column to be sorted by</param>
    ''' <remarks></remarks>
    Private Sub loadCombo(ByVal Combo As ComboBox, ByVal tab As DataTable, ByVal sColumn As String)
        ' Reading through a sorted view puts repeats next to each other, so each value only needs
        ' comparing with the one before it.
        Dim dvCombo As New DataView(tab)
        dvCombo.Sort = sColumn
        Combo.Items.Clear()
        If IsNothing(Combo.Tag) = False Then
            ' A combo tagged "music" gets the localized "with music file" marker as its first
            ' item. FindAlbum compares the selection against the text for the current bLge.
            If Combo.Tag.ToString = "music" Then Combo.Items.Add(withMusicFile())
        End If

        Dim sString As String = ""
        Dim s As String

        For i = 0 To dvCombo.Count - 1
            If IsDBNull(dvCombo(i)(sColumn)) = False Then
                s = CStr(dvCombo(i)(sColumn))

                ' The case-insensitive comparison skips repeats, so sorted "Abba", "abba",
                ' "Beatles" give the items "Abba" and "Beatles". Values "0" and those starting
                ' with "_" are left out, but sString still moves on to them.
                If Not LCase(s) = LCase(sString) And Not s = "0" And Not s.StartsWith("_") Then
                    Combo.Items.Add(s)
                End If
                sString = s
            End If
        Next

        If Combo.Name = "cboAlbum" Then
            cmdFindA.Enabled = If(Combo.Items.Count = 0, False, True)
        End If
    End Sub
    ''' <summary>
    ''' FindAlbum must run before FindFinished, because FindAlbum leaves the grid unbound while it
    ''' refills the results.
    ''' </summary>
    Private Sub cmdFindA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindA.Click
        FindAlbum()
        FindFinished()
        Inform(If(bLge, "...dvoj-klikněte v seznamu", "...dblClick on Album list to open"), -1)
    End Sub
    Private Sub FindAlbum()
        ' DoEvents lets the wait cursor appear before the search loop blocks the UI thread.
        Cursor = Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()
        Dim dvAlba As DataView
        Dim sFilterA As String = ""

        ' Each combo that has text adds one condition, joined with AND. An empty filter lets every
        ' album through.
        If cboAlbum.Text <> "" Then sFilterA &= "Album = '" & fixApo(cboAlbum.Text) & "'"
        If cboKind.Text <> "" Then
            If sFilterA <> "" Then sFilterA &= " AND "
            sFilterA &= "Kind = '" & fixApo(cboKind.Text) & "'"
        End If
        Dim bError As Boolean
        Dim sS As String
        Dim dvOwner, dvMusic As DataView
        Dim r As dsLoadA.AlbaRow
        If cboYear.Text <> "" Then
            If sFilterA <> "" Then sFilterA &= " AND "
            ' cmdYear holds the comparison operator that cmdYear_Click cycles, so year "1999" with
            ' ">" gives "Released > 1999". Val turns non-numeric text into 0.
            sFilterA &= "Released " & cmdYear.Text & " " & Val(cboYear.Text)
        End If
        dvAlba = New DataView(DsEncyklopedie.Alba)
        dvAlba.RowFilter = sFilterA

        ' The table is cleared while the grid still shows it, so the grid drops its selected rows;
        ' the grid then lets go of the table while it is refilled, and FindFinished binds it again.
        DsLoad.Alba.Clear()
        dgAlbum.DataSource = Nothing

        ' Owner and song conditions need other tables, so they are checked per album after the row
        ' filter. bError starts True, any failed check sets it to False, and only rows still True
        ' are copied into the results.
        For i = 0 To dvAlba.Count - 1
            With dvAlba(i)
                sS = dvAlba(i)("SerNum").ToString()
                bError = True
                If cboOwner.Text <> "" Then
                    dvOwner = New DataView(DsEncyklopedie.Owners)
                    With dvOwner
                        ' An album passes only if some Owners row has both the chosen owner and
                        ' this album's SerNum.
                        .RowFilter = "Owner = '" & fixApo(cboOwner.Text) _
                        & "' AND SerNum = '" & fixApo(sS) & "'"
                        If .Count = 0 Then bError = False
                    End With
                    dvOwner.Dispose()
                End If
                If cboSong.Text <> "" Or cboSong.Text = withMusicFile() Then
                    ' The "with music file" item keeps albums that have a song with a non-empty
                    ' Music column, and any other text matches by song title. sFilterA can be
                    ' reused here because dvAlba's filter is already applied.
                    sFilterA = IIf(cboSong.Text = withMusicFile(), "Music <> ''", "Song = '" & fixApo(cboSong.Text) & " '")
                    sFilterA &= " AND SerNum = '" & fixApo(sS) & "'"
                    dvMusic = New DataView(DsEncyklopedie.Skladby)
                    With dvMusic
                        .RowFilter = sFilterA
                        If .Count = 0 Then bError = False
                    End With
                    dvMusic.Dispose()
                End If

                If bError = True Then
                    r = DsLoad.Alba.NewAlbaRow
                    r.Album = .Row("Album")
                    r.Kind = .Row("Kind")
                    r("Released") = .Row("Released")
                    r.SerNum = .Row("SerNum")
                    r.Tried = .Row("Tried")
                    ' Songs counts all Skladby rows for this SerNum, whatever the song filter, so
                    ' an album with 12 songs shows 12.
                    Dim dv As New DataView(DsEncyklopedie.Skladby)
                    dv.RowFilter = "SerNum = '" & fixApo(sS) & "'"
                    r("Songs") = dv.Count
                    dv.Dispose()
                    DsLoad.Alba.AddAlbaRow(r)
                End If
            End With
        Next

        dvAlba.Dispose()
        ' While Loading is set, the wait cursor is left in place.
        If Not Loading Then Cursor = Cursors.Default
    End Sub

    Private Function withMusicFile() As String
        Dim ws As String = If(bLge, "-se zvuk. souborem-", "-with music file-")
        Return ws
    End Function

    Private Sub FindFinished()
        ' The grid is read-only, so it offers no new row, also when nothing is found.
        DsLoad.Alba.DefaultView.AllowNew = False
        dgAlbum.DataSource = DsLoad.Alba
        ' With three results and only the album "Abba" chosen, the caption reads "     3 albums
        ' found with key=Abba;;;;". The print code trims and reuses this text.
        dgAlbum.CaptionText = "     " & DsLoad.Alba.Count & If(bLge, " alb nalezeno podle klíče=", " albums found with key=") _
            & cboAlbum.Text & ";" _
            & cboSong.Text & ";" & cboOwner.Text & ";" & cboKind.Text & ";" & cboYear.Text
        cmdPrint.Enabled = IIf(DsLoad.Alba.Count = 0, False, True)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        cmsPrint.Show(cmdPrint, New Drawing.Point) 'Show context menu next to the button
    End Sub

    Private Sub cmiList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiList.Click
        Tisk("FindAlbum")
    End Sub
    Private Sub cmiItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiItems.Click
        ' SerNums are taken in the result table's own row order, not in any order the grid shows.
        Dim ArrSerNum As New ArrayList
        For Each r As dsLoadA.AlbaRow In DsLoad.Alba
            ArrSerNum.Add(r.SerNum)
        Next
        Dim frmPrint As New frmPrint
        frmPrint.FindKeyText = Trim(dgAlbum.CaptionText)
        frmPrint.SerNumList = ArrSerNum
        frmPrint.ShowDialog(Me)
        frmPrint.Dispose()
    End Sub
    Private Sub PrintDocument_PrintPageFindAlbum(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Font24B As New Font("Tahoma", 24, FontStyle.Bold)
        Dim Font11UB As New Font("Tahoma", 11, FontStyle.Underline Or FontStyle.Bold)
        Dim Font7B As New Font("Tahoma", 7, FontStyle.Bold)
        Dim Font10B As New Font("Tahoma", 10, FontStyle.Bold)
        Dim Font10 As New Font("Tahoma", 10, FontStyle.Regular)
        Dim Font10I As New Font("Tahoma", 10, FontStyle.Italic)
        Dim Font10BB As New Font("Tahoma", 10, FontStyle.Bold)

        ' a serves here as the vertical offset of the current row. Each row adds 25, and a page is
        ' full at 925, after 37 rows.
        a = 0

        Pages += 1
        'Now I am here with the each page (Both pantings)
        If PrintDocument.PrinterSettings.PrintRange = Printing.PrintRange.SomePages And pLine = "(SP)" Then 'find position
            For Each r As dsLoadA.AlbaRow In DsLoad.Alba
                a += 25
                If Pages >= PrintDocument.PrinterSettings.FromPage Then
                    a = 0
                    pLine = r.SerNum
                    Exit For
                End If
                If a = 925 Then 'scanned new page, no printing
                    Pages += 1
                    a = 0
                End If
            Next
        End If

        With e.Graphics
            .DrawImage(My.Resources.Main, New Rectangle(55, 55, 70, 70))
            .DrawString(OD.Title, Font24B, _
                Brushes.Black, 120, 60)
            .DrawString("Music Encyklopedia", Font11UB, Brushes.Black, _
                125, 100)
            .DrawString(If(bLge, "Verze.", "Version.") & OD.Build, Font7B, Brushes.Black, 710, 100)
            .DrawString(Today.ToShortDateString, Font7B, Brushes.Black, 710, 110)
            .DrawString(If(bLge, "Číslo disku", "Disc number"), Font10B, Brushes.Black, 50, 150)
            .DrawString("Album", Font10B, Brushes.Black, 245, 150)
            .DrawString(If(bLge, "Vydáno", "Released"), Font10B, Brushes.Black, 485, 150)
            .DrawString(If(bLge, "Druh", "Kind"), Font10B, Brushes.Black, 565, 150)
            .DrawString(If(bLge, "Skladeb", "Songs"), Font10B, Brushes.Black, 670, 150)
            .DrawString(If(bLge, "Ověřeno", "Tried"), Font10B, Brushes.Black, 730, 150)
            .DrawLine(New Pen(Brushes.Black, 2), 50, 165, 765, 165)
            Dim bSerNum As Boolean
            For Each r As dsLoadA.AlbaRow In DsLoad.Alba
                ' pLine holds the SerNum of the first row still to print, or "(SP)" at the start
                ' of the job. Drawing starts at that row and goes on until the page fills.
                If pLine = r.SerNum Or pLine = "(SP)" Then bSerNum = True
                If bSerNum Then
                    'the page is full: the next page starts with this cd
                    If a = 925 Then
                        ' The page number is drawn before leaving, and pLine moves to the row that
                        ' did not fit so the next call starts there. Reaching ToPage ends the job
                        ' without setting HasMorePages.
                        .DrawString(Pages, Font10BB, Brushes.Black, 750, 1100)
                        pLine = r.SerNum
                        If PrintDocument.PrinterSettings.PrintRange = Printing.PrintRange.SomePages Then
                            If Pages >= PrintDocument.PrinterSettings.ToPage Then Exit Sub
                        End If
                        e.HasMorePages = True
                        Exit Sub
                    End If
                    a += 25
                    .DrawString(r.SerNum, Font10, Brushes.Black, 50, 150 + a)
                    .DrawString(r.Album, Font10, Brushes.Black, 245, 150 + a)
                    .DrawString(r("Released").ToString, Font10, Brushes.Black, 485, 150 + a)
                    .DrawString(r.Kind, Font10, Brushes.Black, 565, 150 + a)
                    .DrawString(r.Songs.ToString, Font10, Brushes.Black, 670, 150 + a)
                    .DrawString(r.Tried.ToString, Font10, Brushes.Black, 730, 150 + a)
                End If
            Next
            ' The caption with the find key reaches only the last page, because every full page
            ' exits above.
            a += 30 'Jump over the line
            'loading of ERFound and songs
            .DrawString(Trim(dgAlbum.CaptionText), Font10BB, Brushes.Black, 50, 150 + a)
            If Pages > 1 Then .DrawString(Pages, Font10BB, Brushes.Black, 750, 1100)
        End With
    End Sub
#End Region
#Region "dgAlbum"
    Private Sub dgAlbum_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgAlbum.MouseUp
        ' A right click removes the current row from the search results only, not from the album
        ' data. AcceptChanges commits the deletion, so the row leaves the grid and Count drops at
        ' once.
        If e.Button = MouseButtons.Right And dgAlbum.VisibleRowCount > 0 Then
            getCurrentRow(DsLoad.Alba).Delete()
            DsLoad.Alba.AcceptChanges()
            cmdPrint.Enabled = IIf(DsLoad.Alba.Count = 0, False, True)
        End If
        ' The button is recorded here because the DoubleClick event does not say which button was
        ' used.
        LeftClick = IIf(e.Button = MouseButtons.Left, True, False)
    End Sub

    Private Sub dgAlbum_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAlbum.DoubleClick
        If LeftClick Then TabControl.SelectedIndex = 3
    End Sub
#End Region
#Region "Print"

#End Region
#Region "Buttons"
    Private Sub cmdYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYear.Click
        ' The operator cycles "=" to ">" to "<" and back, and any other text is left unchanged.
        Select Case cmdYear.Text
            Case "="
                cmdYear.Text = ">"
            Case ">"
                cmdYear.Text = "<"
            Case "<"
                cmdYear.Text = "="
        End Select
    End Sub

    Private Sub cmdAddA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddA.Click
        AddAlbum()
    End Sub
    Private Sub AddAlbum()
        ' An empty table gets a blank row with an empty SerNum.
        If DsEncyklopedie.Alba.Count = 0 Then
            Dim r As dsAlbum.AlbaRow = DsEncyklopedie.Alba.NewAlbaRow
            r.SerNum = ""
            DsEncyklopedie.Alba.AddAlbaRow(r)
            Inform(If(bLge, "Nové album přidáno.", "New album was added."), -1)
        Else
            Dim ralba As dsAlbum.AlbaRow = DsEncyklopedie.Alba(DsEncyklopedie.Alba.Count - 1)
            Dim drcurr As DataRow = getCurrAlbumRow("Alba")
            ' A row is added only if the last row is not already an unsaved addition, so repeated
            ' clicks do not stack new albums. The copy takes the current album's fields, with
            ' SerNum and Details emptied and Tried set to False.
            If Not ralba.RowState = DataRowState.Added Then
                Dim r As dsAlbum.AlbaRow = DsEncyklopedie.Alba.NewAlbaRow
                r.SerNum = ""
                r.Album = drcurr("Album")
                r("Released") = drcurr("Released")
                r.Tried = False
                r.Kind = drcurr("Kind")
                r("Label") = drcurr("Label")
                r("Producent") = drcurr("Producent")
                r("RecordMix") = drcurr("RecordMix")
                r("Cover") = drcurr("Cover")
                r.Details = ""
                r("Genre") = drcurr("Genre")
                DsEncyklopedie.Alba.AddAlbaRow(r)
                Inform(If(bLge, "Nové album přidáno.", "New album was added."), -1)
            End If
        End If
        ' In every branch the view ends on the last row, which is the new or still pending album.
        Position(DsEncyklopedie.Alba.Count - 1)
    End Sub
    Private Sub cmdRemoveA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveA.Click
        Dim drR As DataRow = getCurrAlbumRow("Alba")
        ' A row that was added but never saved is dropped at once, without asking.
        If drR.RowState = DataRowState.Added Then
            drR.Delete()
            Position(DsEncyklopedie.Alba.Count - 1)
            Inform(If(bLge, "Nové album smazáno.", "New album was deleted."), -1)
            Exit Sub
        End If
        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        If MsgBox( _
            (If(bLge, "Chcete opravdu smazat toto album a všechny jeho skladby?", "Are you sure you want to delete this album and all its songs?") _
            & NR & (If(bLge, "Číslo dísku: ", "Number of disc: ")) & UCase(txtSerNum.Text)) _
            , MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.Yes Then
            ' The album name is read while that album is still shown, before the delete and the
            ' move to the first row.
            Inform("Album " & UCase(txtAlbum.Text) & If(bLge, " smazáno.", " was deleted."), -1)
            drR.Delete()
            ' After the deletion is committed in memory, the filter lists below are rebuilt so
            ' they stop offering the removed values.
            DsEncyklopedie.Alba.AcceptChanges()
            Position(0)
            loadCombo(cboYear, DsEncyklopedie.Alba, "Released")
            loadCombo(cboAlbum, DsEncyklopedie.Alba, "Album")
            loadCombo(cboSerNumL, DsEncyklopedie.Alba, "SerNum")
            loadCombo(cboSong, DsEncyklopedie.Skladby, "Song")
            loadCombo(cboOwner, DsEncyklopedie.Owners, "Owner")
        End If
    End Sub
    Private Sub cmdPrintA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintA.Click
        Tisk("Album")
    End Sub
#End Region

End Class
