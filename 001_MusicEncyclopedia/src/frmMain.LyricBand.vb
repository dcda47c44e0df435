' Edits the lyrics tab and the band-members tab of the main form. On the lyrics tab, two
' side-by-side columns show rows of the Texty table that share one Song value (memRelation) and
' differ by Lingua. A combo change runs setLingua, which writes the shown texts back through
' saveModLyric and getRowLingua before loading the new language, while offCBO keeps the combos
' from re-entering. The print handler draws both columns a page at a time, using the shared fields
' a, Pages and pLine to resume on the next page. On the band tab, Members rows are bound to the
' controls once, and the portrait and birth date are shown and stored by hand.
Option Strict On
Option Explicit On 
Imports System.Resources
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.Win32
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' What selects a part: 1 is the first lyric column, 2 the second column and 3 the shared
    ''' display controls. Disabling a column clears its title and its memLingua, so saveModLyric no
    ''' longer writes that column's boxes into any row.
    ''' </summary>
    Private Sub ONOFF(ByVal What As Integer, ByVal bEnabled As Boolean)
        Select Case What
            Case 1
                'FIRST LYRIC
                txtTitle1.Enabled = bEnabled
                txtLyric1.Enabled = bEnabled
                txtTitle1.BackColor = CType(IIf(bEnabled, SelCol.BoxColor, SelCol.DisabledColor), Drawing.Color)
                txtLyric1.BackColor = CType(IIf(bEnabled, SelCol.BoxColor, SelCol.DisabledColor), Drawing.Color)
                If bEnabled = False Then
                    txtTitle1.Text = ""
                    memLingua1 = ""
                End If
                ' A combo text that is not one of the items cannot simply be blanked. An empty
                ' item is added, selected through Text and then removed again, so the combo shows
                ' nothing and keeps no stray empty entry.
                If Not cboLingua1.Text = "" And bEnabled = False Then
                    'remove still empty lingua1 from list
                    cboLingua1.Items.Add("")
                    cboLingua1.Text = ""
                    cboLingua1.Items.RemoveAt(cboLingua1.Items.Count - 1)
                End If
            Case 2
                'SECOND LYRIC
                txtTitle2.Enabled = bEnabled
                txtLyric2.Enabled = bEnabled
                txtTitle2.BackColor = CType(IIf(bEnabled, SelCol.BoxColor, SelCol.DisabledColor), Drawing.Color)
                txtLyric2.BackColor = CType(IIf(bEnabled, SelCol.BoxColor, SelCol.DisabledColor), Drawing.Color)
                ' The remove button works only on the second column, so it follows that column's
                ' state.
                cmdRemoveLyric.Enabled = bEnabled
                If bEnabled = False Then
                    txtTitle2.Text = ""
                    memLingua2 = ""
                End If
                If Not cboLingua2.Text = "" And bEnabled = False Then
                    'remove still empty lingua2 from list
                    cboLingua2.Items.Add("")
                    cboLingua2.Text = ""
                    cboLingua2.Items.RemoveAt(cboLingua2.Items.Count - 1)
                End If
            Case 3
                'DISPLAY PART
                cboLingua1.Enabled = bEnabled
                cboLingua2.Enabled = bEnabled
                Scrol.Enabled = bEnabled
                cmdRelation.Enabled = bEnabled
                cmdAddLyric.Enabled = bEnabled
                ' Print needs a language in either column, while Find needs one in the first. IIf
                ' yields 0 or 1, which CBool turns into the Boolean.
                cmdPrintLyric.Enabled = CBool(IIf(cboLingua1.Text = "" And cboLingua2.Text = "", 0, 1))
                cmdFindLyric.Enabled = CBool(IIf(cboLingua1.Text = "", 0, 1))

                If bEnabled Then
                    cboLingua1.BackColor = SelCol.BoxColor
                    cboLingua2.BackColor = SelCol.BoxColor
                Else
                    cboLingua1.BackColor = SelCol.DisabledColor
                    cboLingua2.BackColor = SelCol.DisabledColor
                End If
        End Select

    End Sub

    Private Sub setLingua(ByVal Language As String, ByVal CBO As Integer)
        'set language/column properties for next selection...
        offCBO = True
        ' The edits still shown must be saved while memLingua1 and memLingua2 name the old
        ' languages. After they are reassigned below, the texts would go into the wrong rows.
        saveModLyric()
        Dim Row As dsAlbum.TextyRow = getRowLingua(Language)

        Select Case CBO
            Case 1
                'CBO LINGUA 1 selected
                If cboLingua1.Text = cboLingua2.Text Then ONOFF(2, False)
                ONOFF(1, True)
                txtTitle1.Text = Row.Title
                txtLyric1.Text = Row.Lyric
                memLingua1 = cboLingua1.Text
            Case 2
                'CBO LINGUA 2 selected
                If cboLingua2.Text = cboLingua1.Text Then ONOFF(1, False)
                ONOFF(2, True)
                txtTitle2.Text = Row.Title
                txtLyric2.Text = Row.Lyric
                memLingua2 = cboLingua2.Text
        End Select

        ' The scroll range becomes the last line index of the longer lyric, so both boxes can be
        ' scrolled together to its end.
        Scrol.Maximum = getTextBoxLines()

        cmdPrintLyric.Enabled = CBool(IIf(cboLingua1.Text = "" And cboLingua2.Text = "", 0, 1))
        cmdFindLyric.Enabled = CBool(IIf(cboLingua1.Text = "", 0, 1))
        offCBO = False
    End Sub

    Private Sub saveModLyric()
        ' With no relation chosen, there are no rows to write into.
        If memRelation = "" Then
            Exit Sub
        Else
            'save modified lyric...
            If Not IsNothing(getRowLingua(memLingua1)) Then
                With getRowLingua(memLingua1)
                    .Title = txtTitle1.Text
                    .Lyric = txtLyric1.Text
                End With
            End If
            If Not IsNothing(getRowLingua(memLingua2)) Then
                With getRowLingua(memLingua2)
                    .Title = txtTitle2.Text
                    .Lyric = txtLyric2.Text
                End With
            End If
        End If
    End Sub

    Private Function getRowLingua(ByVal Language As String) As dsAlbum.TextyRow
        Dim DV As New DataView(DsEncyklopedie.Texty)
        With DV
            ' Both values are passed through fixApo before they are placed inside the quoted
            ' filter literals. A relation with one row per language matches at most one row for a
            ' given language.
            .RowFilter = "Song = '" & fixApo(memRelation) & "' AND Lingua = '" & fixApo(Language) & "'"
            If .Count = 0 Then Return Nothing
            ' The first match is found again by ID2 in the table, which returns the typed
            ' TextyRow. The caller then edits that row rather than a DataRowView.
            getRowLingua = DsEncyklopedie.Texty.FindByID2(CInt(.Item(0).Row("ID2")))
        End With
    End Function

    Private Sub cboLingua1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLingua1.SelectedIndexChanged
        ' Selections made in code while offCBO is set are not handled as user choices.
        If Not offCBO Then setLingua(cboLingua1.Text, 1)
    End Sub

    Private Sub cboLingua2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLingua2.SelectedIndexChanged
        If Not offCBO Then setLingua(cboLingua2.Text, 2)
    End Sub

    Private Sub cmdRelation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRelation.Click
        ' inputRelation accepts only a name that no Texty row uses yet, so the renamed rows cannot
        ' merge with another song's lyrics.
        Dim newRelation As String = inputRelation(CStr(IIf(bLge, "Změna propojení", "Change of relation")), memRelation)
        If newRelation = "" Then Exit Sub
        ' The IDs are collected first because the view is filtered on Song. Changing Song while
        ' looping over the view would drop rows from it and shift the indices still to be read.
        Dim Arr As New ArrayList
        With New DataView(DsEncyklopedie.Texty)
            .RowFilter = "Song = '" & fixApo(memRelation) & "'"
            For n As Integer = 0 To CInt(.Count - 1)
                Arr.Add(CInt(.Item(n).Row("ID2")))
            Next
            .Dispose()
        End With
        Dim P As Integer
        For Each P In Arr
            DsEncyklopedie.Texty.FindByID2(P).Song = newRelation
        Next
        memRelation = newRelation
        gbxLyric1.Text = CStr(IIf(bLge, "Text a jeho překlady", "Lyric and its translations")) & ":   " & memRelation
        ' The song filter list is reloaded so that it shows the new name in place of the old one.
        loadCombo(cboSongL, DsEncyklopedie.Texty, "Song")
        Inform(CStr(IIf(bLge, "Propojení textu změměno.", "Lyrics have new relation.")), -1)
        OD.Adjusted = True
    End Sub

    ''' <summary>
    ''' The dialog repeats until the user cancels or enters a name not yet used as a Song in Texty.
    ''' InputBox returns an empty string for Cancel and for an empty entry alike, and both end the
    ''' loop with "". Each repeat keeps the last entry as the default text.
    ''' </summary>
    Private Function inputRelation(ByVal Action As String, Optional ByVal defRelation As String = "") As String
        Dim Hint As String = ""
        Dim proceed As Boolean
        Dim newRelation As String = defRelation
        While proceed = False
            ' Hint is empty on the first pass. After a rejected name, it precedes the prompt. For
            ' example, entering an existing X shows "Relation 'X' already exists to another
            ' lyric." with X filled in again. Entering the current relation again also counts as
            ' existing.
            newRelation = InputBox(Hint & NR & NR & CStr(IIf(bLge, "Vložte název skladby, ke které bude text náležet:", "Enter title of song which the lyric will be related to:")), Action, newRelation)
            If newRelation = "" Then
                'chosen CANCEL
                Return ""
            Else
                With New DataView(DsEncyklopedie.Texty)
                    .RowFilter = "Song = '" & fixApo(newRelation) & "'"
                    If .Count = 0 Then
                        .Dispose()
                        Return newRelation
                    Else
                        'if entered relation already exists - repeat the cycle and explain...
                        Hint = CStr(IIf(bLge, "Propojení '", "Relation '")) & newRelation & CStr(IIf(bLge, "' již existuje s jiným textem.", "' already exists to another lyric."))
                    End If
                End With
            End If
        End While
    End Function

#Region "Printing"
    Private Sub cmdPrintLyric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintLyric.Click
        Tisk("Lyric")
    End Sub

    ''' <summary>
    ''' Handles one printed page. Both lyrics are cut by ShortLines at 55, and the page is drawn in
    ''' two columns, the first at x 55 and the second at x 415. i2 is the line count of the longer
    ''' list.
    ''' </summary>
    Private Sub PrintDocument_PrintPageLyric(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim fontTitle As New Font("Tahoma", 24, FontStyle.Bold)
        Dim fontIntrpr As New Font("Tahoma", 11, FontStyle.Bold Or FontStyle.Underline)
        Dim fontLingua As New Font("Tahoma", 10, FontStyle.Bold)
        Dim fontMetric As New Font("Tahoma", 7, FontStyle.Bold)
        Dim fontText As New Font("Tahoma", 9, FontStyle.Regular)
        Dim lingua1 As New ArrayList(ShortLines(txtLyric1.Text, 55))
        Dim lingua2 As New ArrayList(ShortLines(txtLyric2.Text, 55))
        Dim nY As Boolean
        Dim i2 As Integer = CInt(IIf(lingua1.Count > lingua2.Count, lingua1.Count, lingua2.Count))
        Dim lMoveX As Integer = 55 'move left
        Dim l2MoveX As Integer = lMoveX + 360  'move left
        Dim rMoveX As Integer = 750 'move right
        Dim topMove As Integer = 180 'move top
        Dim L As Integer
        a = 0
        ' Pages counts the pages printed so far. pLine holds the index of the first line still to
        ' print, or "(SP)" for the start.
        Pages += 1
        If PrintDocument.PrinterSettings.PrintRange = PrintRange.SomePages Then
            If pLine = "(SP)" Then
                L = CInt(IIf(PrintDocument.PrinterSettings.FromPage < 1, 1, PrintDocument.PrinterSettings.FromPage))
                pLine = CStr(61 * (L - 1))
                Pages = L
            End If
        End If

        With e.Graphics
            '---HEADER---
            .DrawImage(My.Resources.Main, New Rectangle(lMoveX, 55, 70, 70))
            .DrawString(OD.Title, fontTitle, Brushes.Black, 120, 60)
            .DrawString("Music Encyklopedia", fontIntrpr, Brushes.Black, 125, 100)
            .DrawString(CStr(IIf(bLge, "Verze.", "Version.")) & OD.Build, fontMetric, Brushes.Black, 690, 100)
            .DrawString(Today.ToShortDateString, fontMetric, Brushes.Black, 690, 110)
            '------------
            .DrawLine(New Pen(Brushes.Black, 2), lMoveX, 162, rMoveX, 162)
            .DrawString(cboLingua1.Text, fontMetric, Brushes.Black, lMoveX, 150)
            .DrawString(txtTitle1.Text, fontLingua, Brushes.Black, lMoveX, 165)
            .DrawString(cboLingua2.Text, fontMetric, Brushes.Black, l2MoveX, 150)
            .DrawString(txtTitle2.Text, fontLingua, Brushes.Black, l2MoveX, 165)
            For n As Integer = 0 To i2 - 1
                ' Lines before pLine were printed on earlier pages. Drawing starts at the matching
                ' line, and nY stays set for the rest of the page.
                If pLine = CStr(n) Or pLine = "(SP)" Then
                    nY = True
                End If
                If nY Then
                    ' CInt(14 * 1.1) is 15. The first line therefore lands at y 195, and each
                    ' further line sits 15 below the one before.
                    a += CInt(14 * 1.1)
                    If n < lingua1.Count Then
                        .DrawString(CStr(lingua1.Item(n)), fontText, Brushes.Black, lMoveX, (topMove + a))
                    End If
                    If n < lingua2.Count Then
                        .DrawString(CStr(lingua2.Item(n)), fontText, Brushes.Black, l2MoveX, (topMove + a))
                    End If
                    ' The page is full when a reaches 915, that is after 61 lines with the last at
                    ' y 1095. The page number goes below that, and pLine records where the next
                    ' page starts.
                    If a = 61 * 15 Then
                        '---PAGINATION---
                        .DrawString(CStr(Pages), fontLingua, Brushes.Black, 750, 1100)
                        pLine = CStr(n + 1)
                        ' In a page range, reaching ToPage stops the job, because HasMorePages
                        ' stays False.
                        If PrintDocument.PrinterSettings.PrintRange = PrintRange.SomePages AndAlso Pages >= PrintDocument.PrinterSettings.ToPage Then Exit Sub
                        e.HasMorePages = True
                        Exit Sub
                    End If
                End If
            Next
            '--EMPTY:---
            a += 20
            .DrawLine(New Pen(Brushes.Black, 2), lMoveX, (topMove + a), rMoveX, (topMove + a))
            'IF MULTIPLE PAGES
            If Pages > 1 Then
                '---PAGINATION---  
                .DrawString(CStr(Pages), fontLingua, Brushes.Black, 750, 1100)
            End If
        End With
    End Sub

#End Region

    Private Sub cmdRemoveLyric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveLyric.Click
        With cboLingua2
            If MessageBox.Show(CStr(IIf(bLge, "Opravdu chcete odstranit ", "Are you sure you want to delete ")) & .Text & CStr(IIf(bLge, " překlad?", " translation?")), memRelation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            ' The row is deleted before the combo boxes change, while .Text still names its
            ' language; the name is kept for the message.
            Dim Language As String = .Text
            getRowLingua(.Text).Delete()
            ' Removing the shown language must not load it again (Mono reports the removal as a
            ' change of selection).
            offCBO = True
            ' The index found in cboLingua2 is also removed from cboLingua1. This relies on both
            ' combos listing the same languages in the same order.
            For N As Integer = 0 To .Items.Count - 1
                If CStr(.Items.Item(N)) = .Text Then
                    cboLingua1.Items.RemoveAt(N)
                    .Items.RemoveAt(N)
                    Exit For
                End If
            Next
            offCBO = False
            ' The deleted language was shown in the second column, so that column is emptied. The
            ' first column is closed too when it shows no language. With no languages left, the
            ' display controls are disabled as well.
            ONOFF(2, False)
            If cboLingua1.Text = "" Then ONOFF(1, False)
            If .Items.Count = 0 Then
                ONOFF(3, False)
            End If
            ' The language and song filter lists are rebuilt, since the deleted row may have been
            ' the last to use its language or song.
            loadCombo(cboLinguaL, DsEncyklopedie.Texty, "Lingua")
            loadCombo(cboSongL, DsEncyklopedie.Texty, "Song")
            Inform(Language & CStr(IIf(bLge, " překlad odstraněn.", " translation removed.")), -1)
        End With
    End Sub

    ''' <summary>
    ''' The title row is split into sixths of the group width. For a width of 600, resize is 100:
    ''' txtTitle1 spans 0 to 200, cboLingua1 starts at 200 and is 98 wide, cboLingua2 spans 300 to
    ''' 400, and txtTitle2 spans 400 to 600.
    ''' </summary>
    Private Sub ResizeLyric()
        gbxLyric1.Width = tbpLyric.Width - 28
        gbxLyric2.Width = tbpLyric.Width - 28
        gbxLyric2.Height = tbpLyric.Height - 80

        panLyric.Left = CInt(gbxLyric2.Width / 2) - CInt(panLyric.Width / 2)
        panLyric.Top = gbxLyric2.Height - panLyric.Height - 2

        Dim resize As Integer = CInt(gbxLyric1.Width / 6)

        lblTitle1.Left = 5
        lblTitle1.Width = resize * 2
        txtTitle1.Left = 0
        txtTitle1.Width = resize * 2
        lblLingua1.Left = resize * 2
        lblLingua1.Width = resize
        cboLingua1.Left = resize * 2
        cboLingua1.Width = resize - 2
        cboLingua2.Left = resize * 3
        cboLingua2.Width = resize
        txtTitle2.Left = resize * 4
        txtTitle2.Width = resize * 2

        ' The lyric boxes share the width on either side of the scroll bar. For a width of 600 and
        ' a bar 16 wide, CInt rounds 300.5 to the even 300 and half is 8. txtLyric1 then spans 0
        ' to 292, the bar starts at 292, and txtLyric2 starts at 306 with a width of 292.
        resize = CInt(gbxLyric2.Width / 2 + 0.5)
        Dim half As Integer = CInt(Scrol.Width / 2)

        txtLyric1.Left = 0
        txtLyric1.Width = resize - half
        txtLyric2.Left = resize + half - 2
        txtLyric2.Width = resize - half
        txtLyric1.Height = gbxLyric2.Height - 2 * 28
        txtLyric2.Height = txtLyric1.Height
        Scrol.Left = CInt(gbxLyric2.Width / 2) - half
        Scrol.Height = txtLyric1.Height

    End Sub

    ''' <summary>
    ''' Only memRelation is set here, and no Texty row exists for the new relation yet. ONOFF(3,
    ''' True) enables the combos and the add button so that a first lyric can be added under the
    ''' name.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        'create a 'relation' - song which will take place on new lyric...
        Dim newRelation As String = inputRelation(CStr(IIf(bLge, "Nové propojení", "New relation")))
        If newRelation = "" Then
            Exit Sub
        Else
            ' Edits to the previous relation's lyric are saved before memRelation changes.
            ' Otherwise they would be looked up under the new name and lost.
            saveModLyric()
            'write down a new relation title (not added yet, which is made following...)
            memRelation = newRelation
            'clear fields
            ClearLyricBoxes()
            ONOFF(3, True)
            Inform(CStr(IIf(bLge, "...zvolte Přidat text", "...click on ADD lyric")), -1)
        End If
    End Sub

    Private Sub Scroll_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Scrol.ValueChanged
        txtLyric1.SelectionLength = 0
        txtLyric2.SelectionLength = 0
        txtLyric1.SelectionStart = getFirstLetterLine(txtLyric1, Scrol.Value)
        txtLyric2.SelectionStart = getFirstLetterLine(txtLyric2, Scrol.Value)
        txtLyric1.ScrollToCaret()
        txtLyric2.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' UBound of the LF split equals the number of LF characters, which is the index of the last
    ''' line. The larger index of the two boxes is returned.
    ''' </summary>
    Private Function getTextBoxLines() As Integer
        Dim LastLine As Integer
        Dim t1Line As Integer = UBound(Split(txtLyric1.Text, vbLf))
        Dim t2Line As Integer = UBound(Split(txtLyric2.Text, vbLf))
        LastLine = CInt(IIf(t1Line > t2Line, t1Line, t2Line))
        Return LastLine
    End Function

    Private Function getFirstLetterLine(ByRef txtBox As TextBox, ByVal scrollLine As Integer) As Integer
        Dim FirstLetter As Integer
        ' Split on LF leaves a CR at the end of its piece, so Len counts it and the + 1 counts the
        ' LF. For "ab" & vbCrLf & "cd" the pieces are "ab" & vbCr and "cd", and scrollLine 0 gives
        ' 4; LF line ends alone give the same lines.
        Dim Line() As String = Split(txtBox.Text, vbLf)
        Dim LastLine As Integer = UBound(Line)
        ' A line past the end is clamped to the last line, so indexing Line stays in range.
        If scrollLine > LastLine Then scrollLine = LastLine
        For i As Integer = 0 To scrollLine
            'get first letter in Line-->
            FirstLetter += Len(Line(i)) + 1
        Next
        Return FirstLetter
    End Function

    Private Sub txtLyrics_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLyric1.MouseWheel, txtLyric2.MouseWheel
        ' A negative delta (wheel towards the user) moves down one line, and a positive one moves
        ' up. A step that would leave 0 to Maximum is ignored.
        Dim WD As Integer = CInt(IIf(e.Delta < 0, 1, -1))
        If Scrol.Value + WD < 0 Or Scrol.Value + WD > Scrol.Maximum Then
        Else
            Scrol.Value += WD
        End If
    End Sub

    Private Sub txtLyrics_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLyric1.KeyDown, txtLyric2.KeyDown
        ' Ctrl+A is handled here by selecting the whole text of the box that raised the event.
        If e.KeyData = (Keys.A Or Keys.Control) Then
            With DirectCast(sender, TextBox)
                .SelectionStart = 0
                .SelectionLength = .TextLength
            End With
        End If
        ' The scroll range is recomputed on each key from the text as it stands when the key goes
        ' down.
        Scrol.Maximum = getTextBoxLines()
    End Sub

    ''' <summary>
    ''' txtBand is visible when no portrait is shown, so clicking it also loads one.
    ''' </summary>
    Private Sub txtBand_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBand.MouseClick
        loadMemberPicture()
    End Sub

    Private Sub picBand_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBand.MouseUp
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                loadMemberPicture()
            Case MouseButtons.Right
                txtBand.Visible = True
                picBand.Image = Nothing
                ' A right click removes the portrait. The current member's column is set to
                ' DBNull, and the placeholder text comes back.
                getCurrentRow(DsEncyklopedie.Members).Item("portrait") = DBNull.Value
        End Select
    End Sub

    Private Sub loadMemberPicture()
        ' OpenPictureBox returns "" when no file is picked, and then nothing changes.
        Dim file As String = OpenPictureBox()
        If Not file = "" Then
            With getCurrentRow(DsEncyklopedie.Members)
                ' The file's bytes are stored in the row, and the image shown is rebuilt from the
                ' stored value rather than from the file.
                .Item("portrait") = FileToByte(file)
                'show the picture in the picture box
                picBand.Image = ItemToImage(.Item("portrait"))
                txtBand.Visible = False
            End With
        End If
    End Sub

    Private Sub txtBirth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBirth.TextChanged
        If IsDate(txtBirth.Text) Then
            ' The age is the difference of the calendar years alone. A birthday later in the year
            ' than today is still counted as a full year.
            lblBirth.Text = CStr(IIf(bLge, "Let ", "Birth (")) & CStr(CDate(Today).Year - CDate(txtBirth.Text).Year) & CStr(IIf(bLge, "", ")"))
            ' The label turns green only when the entered date equals today's date.
            lblBirth.ForeColor = CType(IIf(CDate(txtBirth.Text) = Today, Color.LimeGreen, SelCol.FontWindowColor), Color)
        End If
    End Sub

    Private Sub txtBirth_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBirth.Validated
        If IsDate(txtBirth.Text) Then
            ' Only text that parses as a date is written back, as the date IsDate read in the
            ' user's culture (the dataset's own cs-CZ would misread it); anything else leaves the
            ' stored Birth unchanged.
            getCurrentRow(DsEncyklopedie.Members).Item("Birth") = CDate(txtBirth.Text)
        End If
    End Sub

    Private Sub cmdAddM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddM.Click
        ' Controls are disabled while the row is built and added, and they are enabled again
        ' afterwards.
        onControls(False)
        Dim R As DataRow = DsEncyklopedie.Members.NewRow
        ' Every column gets a value so that no field is DBNull. showMemberPicture and loadBand
        ' convert Birth with CDate, which fails on DBNull.
        R.Item("Member") = ""
        R.Item("Ex") = True
        R.Item("Birth") = Today
        R.Item("ComeFrom") = ""
        R.Item("Status") = ""
        R.Item("Instrument1") = ""
        R.Item("Instrument2") = ""
        R.Item("Details") = ""
        ' The grid lets go of the table while the row is added, as the Find grids do while they are
        ' refilled: the first row of an empty list becoming current under it would leave it stuck.
        dgMembers.DataSource = Nothing
        DsEncyklopedie.Members.Rows.Add(R)
        dgMembers.DataSource = DsEncyklopedie.Members
        ' Count is past the last index, and the CurrencyManager clamps it to the last row, which
        ' is the row just appended.
        BindingContext(DsEncyklopedie.Members).Position = BindingContext(DsEncyklopedie.Members).Count
        onControls(True)
        txtMember.Focus()
        Inform(CStr(IIf(bLge, "Člen přidán.", "Member was added.")), -1)
        OD.Adjusted = True
    End Sub

    Private Sub cmdDeleteM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteM.Click
        deleteMember()
    End Sub

    Private Sub deleteMember()
        ' The current row is marked deleted. When the grid then shows no rows, the editing
        ' controls are disabled.
        getCurrentRow(DsEncyklopedie.Members).Delete()
        If dgMembers.VisibleRowCount = 0 Then onControls(False)
        Inform(CStr(IIf(bLge, "Člen odstraněn.", "Member was removed.")), -1)

    End Sub

    Private Sub onButtons(ByVal OFF As Boolean)
        ' Passing True enables the buttons, the grid and the check box.
        cmdAddM.Enabled = OFF
        cmdDeleteM.Enabled = OFF
        cmdPrintM.Enabled = OFF
        dgMembers.Enabled = OFF
        chkMember.Enabled = OFF
    End Sub

    Private Sub dgMembers_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMembers.CurrentCellChanged
        ' Birth and portrait are not data-bound, so they are refreshed by hand whenever the grid
        ' moves to another row.
        txtMember.Focus()
        showMemberPicture()
    End Sub

    Private Sub dgMembers_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgMembers.MouseUp
        ' A right click deletes the current member at once, with no confirmation, provided the
        ' grid shows any rows.
        If e.Button = Windows.Forms.MouseButtons.Right And dgMembers.VisibleRowCount > 0 Then
            deleteMember()
        End If
    End Sub

    Private Sub dgMembers_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgMembers.MouseWheel
        ' Wheel down passes 1 and wheel up passes −1 to listPosition.
        listPosition(dgMembers, DsEncyklopedie.Members, CInt(IIf(e.Delta < 0, 1, -1)))
    End Sub

    Private Sub onControls(ByVal OFF As Boolean)
        'DE/ACTIVATES ALL CONTROLS ON FORM FOR BAND TAB
        For Each Ctrl As Control In gbxMember.Controls
            Ctrl.Enabled = OFF
        Next
        dgMembers.Enabled = OFF
        ' Add stays enabled even with everything else off, so a first member can be added to an
        ' empty list.
        cmdAddM.Enabled = True
    End Sub

    Private Sub loadBand()
        picBand.Image = Nothing
        txtBand.Visible = True
        ' a is the same field the print handler uses. Here it counts rows, to turn a row into a
        ' binding position.
        a = 0
        ' The bindings are added only on the first call. Adding a second binding for the same
        ' property of a control raises an ArgumentException.
        If txtMember.DataBindings.Count = 0 Then
            'ADD DATABINDINGS

            txtMember.DataBindings.Add("text", DsEncyklopedie.Members, "Member")
            chkMember.DataBindings.Add("checked", DsEncyklopedie.Members, "Ex")
            txtFrom.DataBindings.Add("text", DsEncyklopedie.Members, "ComeFrom")
            cboStatus.DataBindings.Add("text", DsEncyklopedie.Members, "Status")
            txtInstrument1.DataBindings.Add("text", DsEncyklopedie.Members, "Instrument1")
            txtInstrument2.DataBindings.Add("text", DsEncyklopedie.Members, "Instrument2")
            txtFeature.DataBindings.Add("text", DsEncyklopedie.Members, "Details")

        End If
        If DsEncyklopedie.Members.Count = 0 Then
            onControls(False)
        Else
            onControls(True)
            Dim R As dsAlbum.MembersRow
            For Each R In DsEncyklopedie.Members
                a += 1
                ' A current member (Ex True) whose birth date equals today becomes the shown row,
                ' and lblBirth.Tag is set to "1". When several rows match, the last one wins.
                If CDate(R.Birth) = Today And R.Ex = True Then
                    BindingContext(DsEncyklopedie.Members).Position = a - 1
                    lblBirth.Tag = "1"
                End If
            Next
            showMemberPicture()
        End If
    End Sub

    Private Sub showMemberPicture()
        Dim R As DataRow = getCurrentRow(DsEncyklopedie.Members)
        ' The placeholder text is shown only when the row holds no picture.
        picBand.Image = ItemToImage(R.Item("portrait"))
        txtBand.Visible = CBool(IIf(IsNothing(picBand.Image), True, False))
        ' Setting this text raises TextChanged, which refreshes the age label.
        txtBirth.Text = CDate(R.Item("Birth")).ToShortDateString

    End Sub

    Private Sub showBand()
        dgMembers.DataSource = DsEncyklopedie.Members
        Inform(CStr(IIf(bLge, "...zvolte Přidat člena", "...click on ADD member")), -1)
    End Sub

    Private Sub chkMember_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMember.CheckedChanged
        ' A checked box means Ex is True, which reads as a current member, while an unchecked box
        ' reads as a former one.
        chkMember.Text = CStr(IIf(chkMember.Checked, CStr(IIf(bLge, "Člen", "Member")), CStr(IIf(bLge, "Bývalý člen", "exMember"))))
    End Sub

End Class
