' Builds the album page of the main form: it prints an album sheet, checks and commits a new
' album, and picks or clears its cover. It also copies the album's songs and owners into working
' tables in DsLoad for grid editing, and later writes them back into DsEncyklopedie. OD.SerNum
' ties these steps together. cmdSaveA_Click sets it after an album passes its checks. The load
' routines filter on it, and the save routines delete every row carrying it before re-adding the
' working rows. bLge chooses between the Czech and the English text of every message and label.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page at fixed coordinates: a header with logo, title, build and date, then the
    ''' album facts, the wrapped details, the cover, and a song table taken from the DsLoad.Skladby
    ''' working copy rather than the main dataset.
    ''' </summary>
    Private Sub PrintDocument_PrintPageAlbum(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        ' Offset added to most x positions to shift the left-hand columns right. For example, the
        ' album line lands at 50 + 40 = 90. The build and date at x 645 do not use it.
        Dim xx As Integer = 40
        Dim h15 As New Font("Tahoma", 24, FontStyle.Bold)
        Dim h13 As New Font("Tahoma", 11, FontStyle.Bold Or FontStyle.Underline)
        Dim h11 As New Font("Tahoma", 11, FontStyle.Bold)
        Dim h7 As New Font("Tahoma", 7, FontStyle.Bold)
        Dim font10 As New Font("Tahoma", 10, FontStyle.Regular)

        Dim g As Graphics = e.Graphics
        g.DrawImage(My.Resources.Main, New Rectangle(50 + xx, 55, 70, 70))
        g.DrawString(OD.Title, h15, Brushes.Black, 120 + xx, 60)
        g.DrawString("Music Encyklopedia", h13, Brushes.Black, 125 + xx, 100)
        g.DrawString(If(bLge, "Verze.", "Version.") & OD.Build, h7, Brushes.Black, 645, 65)
        g.DrawString(Today.ToShortDateString, h7, Brushes.Black, 645, 75)

        g.DrawString(cboKindA.Text & " album " & txtAlbum.Text, h11, Brushes.Black, 50 + xx, 150)
        ' The release line is built from up to three pieces. The disc number takes the genre's
        ' place when no genre is set. For example, year "1999", an empty genre and serial "AB1"
        ' give "released 1999, disc number is AB1".
        Dim s As String = ""
        ' A year of 0, or none (an album of an older database), is left off the sheet.
        If Val(txtYear.Text) <> 0 Then s &= If(bLge, "vydáno ", "released ") & txtYear.Text
        If cboGenreA.Text <> "" Then s &= If(bLge, ", žánr je ", ", genre is ") & cboGenreA.Text
        If cboGenreA.Text = "" Then s &= If(bLge, ", číslo disku je ", ", disc number is ") & txtSerNum.Text
        g.DrawString(s, font10, Brushes.Black, 50 + xx, 170)

        g.DrawString(lblLabel.Text, h7, Brushes.Black, 50 + xx, 200)
        g.DrawString(txtLabel.Text, font10, Brushes.Black, 50 + xx, 210)
        g.DrawString(lblProducent.Text, h7, Brushes.Black, 250 + xx, 200)
        g.DrawString(txtProducent.Text, font10, Brushes.Black, 250 + xx, 210)
        g.DrawString(lblCover.Text, h7, Brushes.Black, 50 + xx, 230)
        g.DrawString(txtCover.Text, font10, Brushes.Black, 50 + xx, 240)
        g.DrawString(If(bLge, "Nahrál a namixoval", "Record & Mix"), h7, Brushes.Black, 250 + xx, 230)
        g.DrawString(txtRecord.Text, font10, Brushes.Black, 250 + xx, 240)

        g.DrawString(lblDetails.Text, h7, Brushes.Black, 50 + xx, 275)

        ' The details text is split by ShortLines with 95 as its argument. Each returned line is
        ' drawn 20 units below the one before, starting at y 285.
        Dim DetailLines As New ArrayList(ShortLines(txtDetails.Text, 95))
        Dim s95 As String
        Dim i As Integer = 0
        For Each s95 In DetailLines
            g.DrawString(s95, font10, Brushes.Black, 50 + xx, 285 + i)
            i += 20
        Next

        ' The cover is printed only while the picture box holds an image. When the album row's
        ' obrazek column has stored bytes, the image is rebuilt from them. Otherwise the on-screen
        ' image is used, drawn as a 150 by 150 square.
        If IsNothing(picCover.Image) = False Then
            Dim rowa As DataRow = getCurrAlbumRow("Alba")
            If IsDBNull(rowa.Item("obrazek")) = True Then
                g.DrawImage(picCover.Image, New Rectangle(510 + xx, 110, 150, 150))
            Else
                g.DrawImage(ItemToImage(rowa.Item("obrazek")), New Rectangle(510 + xx, 110, 150, 150))
            End If
        End If
        ' The rule at y 348 sits just under the column captions drawn at y 335. Song rows begin
        ' below it at y 355.
        g.DrawLine(New Pen(Brushes.Black, 2), 50 + xx, 348, 660 + xx, 348)
        g.DrawString(If(bLge, "Pořadí", "Order"), h7, Brushes.Black, 50 + xx, 335)
        g.DrawString(If(bLge, "Skladba", "Song"), h7, Brushes.Black, 100 + xx, 335)
        g.DrawString(If(bLge, "Poznámka", "Details"), h7, Brushes.Black, 350 + xx, 335)
        g.DrawString(If(bLge, "Délka", "Time"), h7, Brushes.Black, 625 + xx, 335)
        ' a is not a local of this method. It is reset here so the rows start at offset 0, and
        ' each song moves it 20 down, so the third song prints at y 355 + 40 = 395.
        a = 0
        Dim sl As dsLoadA.SkladbyRow
        For Each sl In DsLoad.Skladby
            g.DrawString(sl.Num.ToString & ".", font10, Brushes.Black, 50 + xx, 355 + a)
            g.DrawString(sl.Song, font10, Brushes.Black, 100 + xx, 355 + a)
            g.DrawString(sl.Details, font10, Brushes.Black, 350 + xx, 355 + a)
            g.DrawString(sl.Minutes, font10, Brushes.Black, 625 + xx, 355 + a)
            a += 20
        Next

        ' The closing rule goes 4 units below the last row step. With two songs, a becomes 40 + 4
        ' = 44 and the line is drawn at y 399.
        a += 4
        g.DrawLine(New Pen(Brushes.Black, 2), 50 + xx, 355 + a, 660 + xx, 355 + a)
        g = Nothing
    End Sub

    ''' <summary>
    ''' Runs every check before stopping, so each bad field gets its ErrorProvider mark in one pass.
    ''' Passing rows are committed, their image stored, and the Alba table accepted. The serial is
    ''' then published in OD.SerNum, which enables saving songs and owners for this album.
    ''' </summary>
    Private Sub cmdSaveA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSaveA.Click
        Dim zprav As Boolean
        If cboKindA.Text = "" Then
            EPD.SetError(cboKindA, If(bLge, "Vyberte druh alba.", "Select kind of released album."))
            zprav = True
        End If
        If txtAlbum.Text = "" Then
            EPD.SetError(txtAlbum, If(bLge, "Vložte název alba.", "Enter title of album."))
            zprav = True
        End If
        If txtSerNum.Text = "" Then
            EPD.SetError(txtSerNum, If(bLge, "Vložte výrobní číslo disku.", "Enter serial number of disc."))
            zprav = True
        Else
            ' FindBySerNum is the typed table's key lookup. A match still in the Added state is
            ' the new row being entered, so it is not reported as a duplicate of itself.
            Dim ser As dsAlbum.AlbaRow = DsEncyklopedie.Alba.FindBySerNum(txtSerNum.Text)
            If IsNothing(ser) = False Then
                If ser.RowState <> DataRowState.Added Then
                    EPD.SetError(txtSerNum, If(bLge, "Vložené číslo disku již existuje.", "Entered serial number already exists."))
                    zprav = True
                End If
            End If
        End If
        If zprav Then
            Inform(If(bLge, "Nastala chyba.", "Error happened."), -1)
            Exit Sub
        End If
        clearAlbumEPD()
        Dim rowa As DataRow = getCurrAlbumRow("Alba")
        rowa.EndEdit()
        If IsNothing(picCover.Image) = True Then
            ' Without a picture the image column is cleared. Otherwise the picture box content is
            ' converted to bytes by PicToByte.
            rowa.Item("obrazek") = Nothing
        Else
            rowa.Item("obrazek") = PicToByte(picCover)
        End If
        ' AcceptChanges moves the new row out of the Added state. From then on the Validating
        ' handlers below treat it as an existing album.
        DsEncyklopedie.Alba.AcceptChanges()
        ' loadSongs, SaveSongs, loadOwners, SaveOwners and txtSerNum_Validating all read this key.
        OD.SerNum = txtSerNum.Text
        cmdSaveS.Enabled = True
        cmdSaveO.Enabled = True
        cmdSaveA.Enabled = False
        cmdAddA.Enabled = True
        gbxAlbum.Text = If(bLge, "Pohled na vybrané album", "View to current album")
        Inform(If(bLge, "Nové album uloženo.", "New album was saved."), -1)
        loadCombo(cboYear, DsEncyklopedie.Alba, "Released")
        loadCombo(cboAlbum, DsEncyklopedie.Alba, "Album")
        loadCombo(cboSerNumL, DsEncyklopedie.Alba, "SerNum")
        OD.Adjusted = True
    End Sub

    ''' <summary>
    ''' The field is enforced only for an album already in the table. A row still in the Added state
    ''' is checked by cmdSaveA_Click instead. Setting e.Cancel keeps the focus in the box.
    ''' </summary>
    Private Sub txtAlbum_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAlbum.Validating
        Dim rowa As DataRow = getCurrAlbumRow("Alba")
        If rowa.RowState <> DataRowState.Added AndAlso txtAlbum.Text = "" Then
            MessageBox.Show("Please enter title of album.", "Altering album", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        End If
    End Sub

    Private Sub cboKindA_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboKindA.Validating
        Dim rowa As DataRow = getCurrAlbumRow("Alba")
        If rowa.RowState <> DataRowState.Added AndAlso cboKindA.Text = "" Then
            MessageBox.Show("Select kind of released album.", "Altering album", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' When an existing album's serial is edited, a value equal to OD.SerNum, ignoring case, passes
    ''' at once. An empty value is rejected, and so is one found in Alba by FindBySerNum.
    ''' </summary>
    Private Sub txtSerNum_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSerNum.Validating
        Dim rowa As DataRow = getCurrAlbumRow("Alba")
        If rowa.RowState <> DataRowState.Added Then
            If LCase(OD.SerNum) = LCase(txtSerNum.Text) Then Exit Sub
            If txtSerNum.Text = "" Then
                MessageBox.Show("Please enter serial number of disc.", "Altering album", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
            If IsNothing(DsEncyklopedie.Alba.FindBySerNum(txtSerNum.Text)) = False Then
                MessageBox.Show("Entered serial number already exists.", "Altering album", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Passing an empty string to SetError removes the icon, undoing the marks set in
    ''' cmdSaveA_Click.
    ''' </summary>
    Private Sub clearAlbumEPD()
        EPD.SetError(cboKindA, "")
        EPD.SetError(txtAlbum, "")
        EPD.SetError(txtSerNum, "")
    End Sub

    Private Sub txtPic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtPic.Click
        loadCoverPicture()
    End Sub

    ''' <summary>
    ''' A left click chooses a new cover. A right click removes it: the txtPic prompt is shown
    ''' again, the image is cleared, and the row's column is set to DBNull.
    ''' </summary>
    Private Sub picCover_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCover.MouseUp
        Select Case e.Button
            Case MouseButtons.Left
                loadCoverPicture()
            Case MouseButtons.Right
                txtPic.Visible = True
                picCover.Image = Nothing
                getCurrAlbumRow("Alba").Item("obrazek") = DBNull.Value
        End Select
    End Sub

    ''' <summary>
    ''' An empty path from OpenPictureBox leaves the cover as it was. The file bytes go into the row
    ''' first, and the picture is rebuilt from those bytes, so the box shows what the row holds.
    ''' </summary>
    Private Sub loadCoverPicture()
        Dim f As String = OpenPictureBox()
        If f <> "" Then
            Dim row As DataRow = getCurrAlbumRow("Alba")
            row.Item("obrazek") = FileToByte(f)
            picCover.Image = ItemToImage(row.Item("obrazek"))
            txtPic.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Refills DsLoad.Skladby with this album's songs, ordered by Num. The grid edits only this
    ''' copy until SaveSongs runs. The serial goes through fixApo before being quoted in the
    ''' RowFilter expression.
    ''' </summary>
    Private Sub loadSongs()
        Dim dv As New DataView(DsEncyklopedie.Skladby)
        dv.RowFilter = "SerNum = '" & fixApo(OD.SerNum) & "'"
        dv.Sort = "Num"
        DsLoad.Skladby.Clear()
        Dim sl As dsLoadA.SkladbyRow
        Dim rv As DataRowView
        For i As Integer = 0 To dv.Count - 1
            rv = dv.Item(i)
            sl = DsLoad.Skladby.NewSkladbyRow
            sl.Num = rv.Row.Item("Num")
            sl.Song = rv.Row.Item("Song")
            sl.Details = rv.Row.Item("Details")
            sl.Minutes = rv.Row.Item("Minutes")
            sl.Music = rv.Row.Item("Music")
            ' Soubor holds what GetName returns for the Music path, shown beside it in the grid.
            sl.Soubor = GetName(CStr(rv.Row.Item("Music")))
            Dim s As String, zprav As Boolean = False
            ' The Text flag is true when the title matches any cboSongL item, ignoring case.
            ' SaveSongs recomputes the flag from DsEncyklopedie.Texty instead.
            For Each s In cboSongL.Items
                If LCase(s) = LCase(sl.Song) Then zprav = True : Exit For
            Next
            sl.Text = zprav
            DsLoad.Skladby.AddSkladbyRow(sl)
            rv = Nothing
        Next
        dv.Dispose()
        ' With no songs, both buttons are off. Otherwise Play follows the first song, and an empty
        ' Music path disables it.
        If DsLoad.Skladby.Count = 0 Then
            cmdPlayS.Enabled = False
            cmdRemoveS.Enabled = False
        Else
            cmdPlayS.Enabled = IIf(DsLoad.Skladby.Item(0).Music = "", False, True)
            cmdRemoveS.Enabled = True
        End If
    End Sub

    Private Sub cmdSaveS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSaveS.Click
        SaveSongs()
    End Sub

    ''' <summary>
    ''' The first pass stamps each working row with the album serial and turns nulls into 0 or "" so
    ''' the checks can compare values. The second pass marks errors on the grid rows: an empty song
    ''' name, or a Num used more than once. Two rows with Num 3 both get a count of 2, and both are
    ''' marked. Nothing is written while any error stands.
    ''' </summary>
    Private Sub SaveSongs()
        Dim zprav As Boolean
        For Each sl As dsLoadA.SkladbyRow In DsLoad.Skladby
            sl.SerNum = OD.SerNum
            If sl.IsNumNull Then sl.Num = 0
            If sl.IsSongNull Then sl.Song = ""
            If sl.IsDetailsNull Then sl.Details = ""
            If sl.IsMinutesNull Then sl.Minutes = ""
            If sl.IsMusicNull Then sl.Music = ""
            sl.EndEdit()
        Next
        For Each sl As dsLoadA.SkladbyRow In DsLoad.Skladby
            If sl.Song = "" Then
                sl.SetColumnError("Song", If(bLge, "Vložte jméno skladby.", "Enter name of song."))
                zprav = True
            Else
                sl.SetColumnError("Song", "")
            End If
            If getNumRows(DsLoad.Skladby, "Num", sl.Num.ToString, "", "") > 1 Then
                sl.SetColumnError("Num", If(bLge, "Pořadové číslo skladby již existuje.", "Order number of song already exists."))
                zprav = True
            Else
                sl.SetColumnError("Num", "")
            End If
            sl.Text = If(getNumRows(DsEncyklopedie.Texty, "Song", sl.Song, "", "") > 0, True, False)
        Next
        If zprav Then
            Inform(If(bLge, "Nastala chyba.", "Error happened."), -1)
            Exit Sub
        End If
        Dim i As Integer
        ' Each pass deletes the first row of this album and rescans from the start. The For loop
        ' leaves i equal to Count only when it ran to the end without Exit For, meaning a full
        ' pass found no match.
        Do
            For i = 0 To DsEncyklopedie.Skladby.Count - 1
                If DsEncyklopedie.Skladby.Item(i).SerNum = OD.SerNum Then
                    DsEncyklopedie.Skladby.Item(i).Delete()
                    Exit For
                End If
            Next
            If i = DsEncyklopedie.Skladby.Count Then Exit Do
        Loop
        ' The album row is passed as the parent in AddSkladbyRow, which links each new song to
        ' this album.
        Dim a As dsAlbum.AlbaRow = DsEncyklopedie.Alba.FindBySerNum(OD.SerNum)
        For Each s As dsLoadA.SkladbyRow In DsLoad.Skladby
            DsEncyklopedie.Skladby.AddSkladbyRow(s.Details, s.Minutes, s.Num, a, s.Song, s.Music)
        Next
        Inform(If(bLge, "Skladby uloženy.", "Songs were saved."), -1)
        loadCombo(cboSong, DsEncyklopedie.Skladby, "Song")
    End Sub

    ''' <summary>
    ''' A left click sets Play by whether the current song has a Music path. A right click removes
    ''' that song at once. LeftClick records whether the last press was left, for the DoubleClick
    ''' handler.
    ''' </summary>
    Private Sub dgSongs_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgSongs.MouseUp
        If e.Button() = MouseButtons.Left Then cmdPlayS.Enabled = IIf(getCurrentRow(DsLoad.Skladby)("Music").ToString = "", False, True)
        If e.Button() = MouseButtons.Right Then RemoveSong()
        LeftClick = IIf(e.Button() = MouseButtons.Left, True, False)
    End Sub

    ''' <summary>
    ''' After a left click, double-clicking a song with a non-empty name opens tab index 5 and loads
    ''' its lyric. A DBNull name is treated as empty, so nothing happens.
    ''' </summary>
    Private Sub dgSongs_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgSongs.DoubleClick
        If LeftClick Then
            Dim row As DataRow = getCurrentRow(DsLoad.Skladby)
            Dim Song As String = IIf(IsDBNull(row.Item("Song")) = True, "", row.Item("Song"))
            If Song <> "" Then
                TabControl.SelectedIndex = 5
                Call loadLyric(Song)
            End If
        End If
    End Sub

    Private Sub cmdRemoveS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRemoveS.Click
        RemoveSong()
    End Sub

    ''' <summary>
    ''' Deletes the current working row and accepts the change so it leaves DsLoad.Skladby entirely.
    ''' DsEncyklopedie keeps the song until SaveSongs replaces the album's rows.
    ''' </summary>
    Private Sub RemoveSong()
        getCurrentRow(DsLoad.Skladby).Delete()
        DsLoad.Skladby.AcceptChanges()
        cmdRemoveS.Enabled = IIf(dgSongs.VisibleRowCount = 1, False, True)
        cmdPlayS.Enabled = False
        loadCombo(cboSong, DsEncyklopedie.Skladby, "Song")
        Inform(If(bLge, "Skladba odstraněna.", "Song was removed."), -1)
    End Sub

    ''' <summary>
    ''' Entering column index 4 on any row other than the one at position Count opens a file dialog
    ''' for the song. The dialog starts in the folder of the current path when that folder exists.
    ''' Cancelling clears both Music and Soubor.
    ''' </summary>
    Private Sub dgSongs_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgSongs.CurrentCellChanged
        cmdRemoveS.Enabled = IIf(dgSongs.VisibleRowCount = 1, False, True)
        Dim dc As DataGridCell = dgSongs.CurrentCell
        If (dc.ColumnNumber = 4) And (dgSongs.CurrentCell.RowNumber <> DsLoad.Skladby.Count) Then
            Dim row As DataRow = getCurrentRow(DsLoad.Skladby)
            Dim opf As New OpenFileDialog
            opf.Title = If(bLge, "Vkládání hudebního souboru", "Insert music file")
            opf.Filter = If(bLge, "zvukové soubory", "music files") & "|*.wav;*.wma;*.ogg;*.mp3;*.mid|" & If(bLge, "video soubory", "video files") & "|*.avi;*.wmv;*.mpg;*.mpeg;*.mov|" & If(bLge, "všechny soubory", "all files") & "|*.*"
            opf.CheckFileExists = True
            If row.Item("Music").ToString <> "" Then
                Dim poloha As New DirectoryInfo(GetPath(CStr(row.Item("Music"))))
                If poloha.Exists Then
                    opf.InitialDirectory = poloha.FullName
                End If
            End If
            If opf.ShowDialog = DialogResult.OK Then
                row.Item("Music") = opf.FileName
                row.Item("Soubor") = GetName(opf.FileName)
            Else
                row.Item("Music") = ""
                row.Item("Soubor") = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The path is wrapped in quotes so spaces survive. With a player set, the command becomes, for
    ''' example, player.exe "C:\a b.mp3". Without one, the quoted file alone goes to LaunchProcess.
    ''' </summary>
    Private Sub cmdPlayS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPlayS.Click
        Dim MusicFile As String = getCurrentRow(DsLoad.Skladby)("Music").ToString
        If txtPlayer.Text = "" Then
            LaunchProcess("""" & MusicFile & """")
        Else
            LaunchProcess(txtPlayer.Text & " """ & MusicFile & """")
        End If
    End Sub

    ''' <summary>
    ''' Does the same as loadSongs for owners, ordered by name. Go is enabled when isHyperLink
    ''' accepts the first owner's Contact.
    ''' </summary>
    Private Sub loadOwners()
        Dim dv As New DataView(DsEncyklopedie.Owners)
        dv.RowFilter = "SerNum = '" & fixApo(OD.SerNum) & "'"
        dv.Sort = "Owner"
        DsLoad.Owners.Clear()
        Dim ow As dsLoadA.OwnersRow
        Dim rv As DataRowView
        For i As Integer = 0 To dv.Count - 1
            rv = dv.Item(i)
            ow = DsLoad.Owners.NewOwnersRow
            ow.Owner = rv.Row.Item("Owner")
            ow.Contact = rv.Row.Item("Contact")
            DsLoad.Owners.AddOwnersRow(ow)
            rv = Nothing
        Next
        dv.Dispose()
        If DsLoad.Owners.Count = 0 Then
            cmdGoO.Enabled = False
            cmdRemoveO.Enabled = False
        Else
            cmdGoO.Enabled = isHyperLink(DsLoad.Owners.Item(0).Contact)
            cmdRemoveO.Enabled = True
        End If
    End Sub

    Private Sub cmdSaveO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSaveO.Click
        SaveOwners()
    End Sub

    ''' <summary>
    ''' Uses the same two passes and the same delete-then-add replacement as SaveSongs. An owner
    ''' name must be non-empty and occur once in the working list. The duplicate check runs last, so
    ''' its message replaces the empty-name one on the same cell. After saving, Go follows the
    ''' current row's Contact.
    ''' </summary>
    Private Sub SaveOwners()
        Dim zprav As Boolean
        For Each sl As dsLoadA.OwnersRow In DsLoad.Owners
            sl.SerNum = OD.SerNum
            If sl.IsOwnerNull Then sl.Owner = ""
            If sl.IsContactNull Then sl.Contact = ""
            sl.EndEdit()
        Next
        For Each sl As dsLoadA.OwnersRow In DsLoad.Owners
            sl.SetColumnError("Owner", "")
            If sl.Owner = "" Then sl.SetColumnError("Owner", If(bLge, "Vložte jméno vlastníka.", "Enter name of owner.")) : zprav = True
            If getNumRows(DsLoad.Owners, "Owner", sl.Owner, "", "") > 1 Then sl.SetColumnError("Owner", If(bLge, "Jméno vlastníka již existuje.", "Name of owner already exists.")) : zprav = True
        Next
        If zprav Then
            Inform(If(bLge, "Nastala chyba.", "Error happened."), -1)
            Exit Sub
        End If
        Dim i As Integer
        Do
            For i = 0 To DsEncyklopedie.Owners.Count - 1
                If DsEncyklopedie.Owners.Item(i).SerNum = OD.SerNum Then
                    DsEncyklopedie.Owners.Item(i).Delete()
                    Exit For
                End If
            Next
            If i = DsEncyklopedie.Owners.Count Then Exit Do
        Loop
        Dim a As dsAlbum.AlbaRow = DsEncyklopedie.Alba.FindBySerNum(OD.SerNum)
        For Each s As dsLoadA.OwnersRow In DsLoad.Owners
            DsEncyklopedie.Owners.AddOwnersRow(s.Contact, s.Owner, a)
        Next
        cmdGoO.Enabled = isHyperLink(getCurrentRow(DsLoad.Owners)("Contact").ToString)
        Inform(If(bLge, "Vlastníci uloženi.", "Owners were saved."), -1)
        loadCombo(cboOwner, DsEncyklopedie.Owners, "Owner")
    End Sub

    ''' <summary>
    ''' RunLink runs only while Go is enabled, that is, when the selected contact passed
    ''' isHyperLink.
    ''' </summary>
    Private Sub dgOwners_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgOwners.DoubleClick
        If cmdGoO.Enabled = True Then RunLink()
    End Sub

End Class
