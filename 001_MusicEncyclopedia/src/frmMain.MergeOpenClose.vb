' Merges the open encyclopedia into another XML database file on a background worker, and opens
' and saves databases for the form. The merge reads the file named by SD.FullName, copies rows the
' target lacks table by table, raises the target's build counter and writes it back; on completion
' a report dialog is shown and the database list is reloaded. Opening reads OD.FullName into
' DsEncyklopedie, runs the reverse pass of EncryptDatabase when the heslo check is non-empty, then
' fills combos and tabs in a fixed order while Loading is True. Closing checks biography titles,
' applies the forward pass when heslo is set, writes the file and clears the dataset. Every path
' builds SE.Password from the file's zalozeno date plus dbPassword, so each file's key depends on
' its own creation date.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declate :: Import Database"
#End Region

    ''' <summary>
    ''' Runs on the worker, so it reports through Inform and Progress rather than touching controls.
    ''' Tables are merged in a fixed order: albums, songs of new albums, lyrics, owners, members,
    ''' biography, themes. Every table is matched on one key column (two for lyrics), and rows whose
    ''' key already exists in the target are skipped, never updated.
    ''' </summary>
    Private Sub bgwMergeDatabase_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' Holds the SerNum of each album added in this run. The song pass copies songs only for
        ' these albums, so songs of an album the target already had are not copied even if the
        ' target lacks them.
        Dim ListSerNum As New ArrayList                                                                     'array to store SerNum not copied in current database
        Dim dsTarget As New dsAlbum                                                                         'Import data from SD 
        ' The whole target file is loaded into a separate dataset. Main(0) is read right after, so
        ' the target must contain at least one Main row.
        dsTarget.ReadXml(SD.FullName)                                                                       'access to database
        Dim drOriginal, drNewAlbumRow As DataRow                                                            'row of database
        Dim SerNum As String                                                                                'variable of AlbaRow
        'limit for cycles
        Dim Rows, RowsLyric, RowsOwner, RowsMember, RowsBio, RowsColors As Int32                            'counter of copied members
        Dim psw As String
        'dosadni hesla
        psw = dsTarget.Main(0).zalozeno.Day & "." & dsTarget.Main(0).zalozeno.Month & "." & dsTarget.Main(0).zalozeno.Year
        ' The key is the target's zalozeno day, month and year joined by dots, with no zero
        ' padding, followed by dbPassword. OpenDatabase and CloseDatabase build it the same way,
        ' so the target is handled with its own key rather than the open database's.
        SE.Password = psw & dbPassword
        ' The target's rows go through the reverse pass only when this check on its heslo is
        ' non-empty; otherwise they stay as stored. DsEncyklopedie already had the same pass
        ' applied when it was opened, so copied values and target values are in one form.
        If SE.Decrypt(dsTarget.Main.Item(0).heslo) <> "" Then
            EncryptDatabase(dsTarget, False)
        End If
        Inform(If(bLge, "Přenášení alb...", "Transfering albums..."), 1)                                     'Info message
        Progress("val", 0)                                                                                  'set progress bar
        ' The maximum is the total number of source albums because every album ticks the bar once,
        ' whether it is copied or skipped.
        Progress("max", DsEncyklopedie.Alba.Count)
        ' An album is copied only when getNumRows finds zero target rows with its SerNum. An album
        ' whose SerNum already exists is left unchanged even if its other fields differ.
        For Each drOriginal In DsEncyklopedie.Alba.Rows                                                     'copy albums
            SerNum = drOriginal("SerNum")
            'If we dont have album with this serNum
            If getNumRows(dsTarget.Alba, "SerNum", SerNum, "", "") = 0 Then
                ListSerNum.Add(SerNum)                                                                      'add copyed album to movile skladby
                'create new row SD
                drNewAlbumRow = dsTarget.Alba.NewRow                                                        'prepare new line
                drNewAlbumRow("SerNum") = SerNum                                                            'fill data
                drNewAlbumRow("Album") = drOriginal("Album")
                drNewAlbumRow("Tried") = drOriginal("Tried")
                drNewAlbumRow("Released") = drOriginal("Released")
                drNewAlbumRow("Kind") = drOriginal("Kind")
                drNewAlbumRow("Genre") = drOriginal("Genre")
                drNewAlbumRow("Label") = drOriginal("Label")
                drNewAlbumRow("Producent") = drOriginal("Producent")
                drNewAlbumRow("RecordMix") = drOriginal("RecordMix")
                drNewAlbumRow("Cover") = drOriginal("Cover")
                drNewAlbumRow("Details") = drOriginal("Details")
                drNewAlbumRow("obrazek") = drOriginal("obrazek")
                dsTarget.Alba.Rows.Add(drNewAlbumRow)                                                       'create new album
            End If
            Progress("+", 1)                                                                                    'move progres bar
        Next
        Inform(If(bLge, "alb přidáno", "albums added: ") & ListSerNum.Count, 2)                             'info message
        Inform(If(bLge, "Přenášení skladeb...", "Transfering songs..."), 1)                                 'info message
        Progress("val", 0)                                                                                  'set progress bar
        ' The maximum is the count of added albums, not of songs. Each step scans all of Skladby,
        ' so the work is added albums times songs; for example, 3 new albums and 200 songs give
        ' 600 comparisons.
        Progress("max", ListSerNum.Count)                                                                   'Maximum for progres bar is ListSerNum.count
        ' Reset here and raised once per copied song across all new albums. It is reported after
        ' the loop.
        a = 0
        For Each v As String In ListSerNum                                                                  'projed znovu album v seznamu sSerNum
            For Each drOriginal In DsEncyklopedie.Skladby.Rows                                              'and coppy songs
                ' The column value is turned into a string because v is a String taken from
                ' ListSerNum.
                If drOriginal("SerNum").ToString = v Then                                                   'if SerNum matchs
                    drNewAlbumRow = dsTarget.Skladby.NewRow                                                 'create new row
                    'saving copiing song
                    drNewAlbumRow("SerNum") = drOriginal("SerNum")
                    drNewAlbumRow("Num") = drOriginal("Num")
                    drNewAlbumRow("Song") = drOriginal("Song")
                    drNewAlbumRow("Details") = drOriginal("Details")
                    drNewAlbumRow("Minutes") = drOriginal("Minutes")
                    drNewAlbumRow("Music") = drOriginal("Music")
                    dsTarget.Skladby.Rows.Add(drNewAlbumRow)                                                'add new row to SD
                    a += 1
                End If
            Next
            Progress("+", 1)
        Next
        Inform(If(bLge, "skladeb přidáno: ", "songs added: ") & a, 2)                                       'info message
        Inform(If(bLge, "Přenášení textů...", "Transfering lyrics..."), 1)                                  'info message
        Progress("val", 0)                                                                                  'set progress bar
        Progress("max", DsEncyklopedie.Texty.Count)
        For Each drOriginal In DsEncyklopedie.Texty.Rows                                                    'copy lyrics and translation
            ' Lyrics are matched on the Song and Lingua pair. A text in a new language for a song
            ' the target already has is added, while a text in a language already present is left
            ' as the target holds it.
            If getNumRows(dsTarget.Texty, "Song", drOriginal("Song"), "Lingua", drOriginal("Lingua")) = 0 Then
                drNewAlbumRow = dsTarget.Texty.NewRow                                                       'create new row
                drNewAlbumRow("Song") = drOriginal("Song")
                drNewAlbumRow("Lingua") = drOriginal("Lingua")
                drNewAlbumRow("Title") = drOriginal("Title")
                drNewAlbumRow("Lyric") = drOriginal("Lyric")
                dsTarget.Texty.Rows.Add(drNewAlbumRow)                                                      'add new row
                RowsLyric += 1
            End If
            Progress("+", 1)
        Next
        Inform(If(bLge, "textů přidáno: ", "lyrics added: ") & RowsLyric, 2)                                'info message
        Inform(If(bLge, "Přenášení vlastníků...", "Transfering owners..."), 1)                              'info message
        Progress("val", 0)                                                                                  'set progress bar
        Progress("max", DsEncyklopedie.Owners.Count)
        For Each drOriginal In DsEncyklopedie.Owners.Rows                                                   'copy owners
            ' Owners are matched on the Owner column alone. SerNum is copied as it stands and is
            ' not checked against the target's albums.
            If getNumRows(dsTarget.Owners, "Owner", drOriginal("Owner"), "", "") = 0 Then
                drNewAlbumRow = dsTarget.Owners.NewRow                                                      'create new row
                drNewAlbumRow("Owner") = drOriginal("Owner")
                drNewAlbumRow("Contact") = drOriginal("Contact")
                drNewAlbumRow("SerNum") = drOriginal("SerNum")
                dsTarget.Owners.Rows.Add(drNewAlbumRow)                                                     'amd row
                RowsOwner += 1
            End If
            Progress("+", 1)
        Next
        Inform(If(bLge, "vlastníků přidáno: ", "owners added: ") & RowsOwner, 2)                            'info message
        Inform(If(bLge, "Přenášení skupiny...", "Transfering band..."), 1)                                  'info message
        Progress("val", 0)                                                                                  'set progress bar
        Progress("max", DsEncyklopedie.Members.Count)
        For Each drOriginal In DsEncyklopedie.Members.Rows                                                  'copy members of band
            ' Members are matched on the Member column only, so a member whose other details
            ' changed is not updated.
            If getNumRows(dsTarget.Members, "Member", drOriginal("Member"), "", "") = 0 Then
                drNewAlbumRow = dsTarget.Members.NewRow                                                     'create new row
                drNewAlbumRow("Member") = drOriginal("Member")
                drNewAlbumRow("Ex") = drOriginal("Ex")
                drNewAlbumRow("Birth") = drOriginal("Birth")
                drNewAlbumRow("ComeFrom") = drOriginal("ComeFrom")
                drNewAlbumRow("Status") = drOriginal("Status")
                drNewAlbumRow("Instrument1") = drOriginal("Instrument1")
                drNewAlbumRow("Instrument2") = drOriginal("Instrument2")
                drNewAlbumRow("Details") = drOriginal("Details")
                drNewAlbumRow("portrait") = drOriginal("portrait")
                dsTarget.Members.Rows.Add(drNewAlbumRow)                                                    'add new row
                RowsMember += 1
            End If
            Progress("+", 1)
        Next
        Inform(If(bLge, "členů přidáno: ", "members added: ") & RowsMember, 2)                             'info message
        Inform(If(bLge, "Přenášení biografie...", "Transfering biography..."), 1)                           'info message
        Progress("val", 0)                                                                                  'set progress bar
        Progress("max", DsEncyklopedie.Biography.Count)
        For Each drOriginal In DsEncyklopedie.Biography.Rows                                                'copy bio rows
            ' Biography articles are matched on Title, and themes at the next loop on Title too.
            ' An article with an existing title keeps the target's text.
            If getNumRows(dsTarget.Biography, "Title", drOriginal("Title"), "", "") = 0 Then
                drNewAlbumRow = dsTarget.Biography.NewRow                                                   'create new row
                drNewAlbumRow("Title") = drOriginal("Title")
                drNewAlbumRow("Bio") = drOriginal("Bio")
                dsTarget.Biography.Rows.Add(drNewAlbumRow)                                                  'add new row
                RowsBio += 1
            End If
            Progress("+", 1)
        Next
        Inform(If(bLge, "článků přeneseno: ", "articles added: ") & RowsBio, 2)                             'info message
        Inform(If(bLge, "Přenášení témat...", "Transfering themes..."), 1)                                 'info message
        Progress("val", 0)                                                                                  'set progress bar
        Progress("max", DsEncyklopedie.Barvy.Count)
        For Each drOriginal In DsEncyklopedie.Barvy.Rows                                                    'copy colors 
            If getNumRows(dsTarget.Barvy, "Title", drOriginal("Title"), "", "") = 0 Then
                drNewAlbumRow = dsTarget.Barvy.NewRow                                                       'create new row
                drNewAlbumRow("Title") = drOriginal("Title")
                drNewAlbumRow("BackgroundColor") = drOriginal("BackgroundColor")
                drNewAlbumRow("BoxColor") = drOriginal("BoxColor")
                drNewAlbumRow("DisabledColor") = drOriginal("DisabledColor")
                drNewAlbumRow("FontBoxColor") = drOriginal("FontBoxColor")
                drNewAlbumRow("FontButtonColor") = drOriginal("FontButtonColor")
                drNewAlbumRow("FontCellColor") = drOriginal("FontCellColor")
                drNewAlbumRow("FontFrameColor") = drOriginal("FontFrameColor")
                drNewAlbumRow("FontSelectionColor") = drOriginal("FontSelectionColor")
                drNewAlbumRow("FontWindowColor") = drOriginal("FontWindowColor")
                drNewAlbumRow("FrameColor") = drOriginal("FrameColor")
                drNewAlbumRow("SelectionColor") = drOriginal("SelectionColor")
                drNewAlbumRow("CellColor") = drOriginal("CellColor")
                drNewAlbumRow("ButtonColor") = drOriginal("ButtonColor")
                drNewAlbumRow("WindowColor") = drOriginal("WindowColor")
                dsTarget.Barvy.Rows.Add(drNewAlbumRow)                                                      'add row
                RowsColors += 1
            End If
            Progress("+", 1)
        Next
        Inform(If(bLge, "témat přidáno: ", "themes added: ") & RowsColors, 2)                               'infor message
        ' The target is written only when at least one table gained a row. Otherwise the file, its
        ' build and its change date stay untouched.
        If ListSerNum.Count > 0 Or RowsLyric > 0 Or RowsOwner > 0 Or RowsMember > 0 Or RowsBio > 0 Or RowsColors > 0 Then 'if we change anything
            Inform(If(bLge, "Databáze ", "Database ") & SD.FullName, 1)
            Inform(If(bLge, "Ukládání...", "Saving..."), 1)
            ' The build counter rises by one and the change date becomes today, so the target
            ' records that it was changed by a merge.
            With dsTarget.Main(0)                                                                           'modify and save changes
                .stavba += 1
                .zmeneno = Today
            End With
            ' heslo is tested after the reverse pass at the top. When it is set, the forward pass
            ' runs before WriteXml, so the file is written back in the same form it was read in.
            If dsTarget.Main(0).heslo <> "" Then
                EncryptDatabase(dsTarget, True)
            End If
            dsTarget.WriteXml(SD.FullName)
            dsTarget.Dispose()
        End If
        ' Size in kB: bytes divided by 1000, plus 0.5, then CInt. Because CInt rounds to the
        ' nearest integer, 12345 bytes gives 12.845 and then 13. It runs even when nothing was
        ' saved and reports the unchanged size.
        Rows = CInt(FileLen(SD.FullName) / 1000 + 0.5)
        Inform(If(bLge, "Nová velikost ", "New size ") & Rows & "kB.", 1)                                   'info message
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the report closes, so threadLoadDatabases runs only afterwards and
    ''' reloads the list with the merged target's new build.
    ''' </summary>
    Private Sub bgwMergeDatabase_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        pbr.Visible = False
        Inform(If(bLge, "Přenos ukončen", "Transfer finished"), -1)                                         'info message
        Dim frm As New frmReport                                                                            'report of transfer
        frm.Icon = Me.Icon
        frm.ReportList = Report
        frm.ShowDialog(Me)
        threadLoadDatabases()                                                                               'refresh database list and database
    End Sub
    ''' <summary>
    ''' The button toggles by its caption. When the caption equals Open in the current language, the
    ''' selected database is opened; any other caption closes the open one.
    ''' </summary>
    Private Sub cmdOpenClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        OD.Unlock = False                                                                                   'default value
        If cmdOpen.Text = If(bLge, "Otevřít", "Open") Then
            ' Another database is closed first. CloseDatabase returns early when checkBiography
            ' fails and leaves OD.State at "open", and that case stops the new open.
            If OD.State = "open" Then                                                                       'if you try open another without closing old
                CloseDatabase()
                If OD.State = "open" Then Exit Sub
            End If
            SD.State = "open"                                                                               'modify right state
            ' Requires a selected item in lvwDatabase, since SelectedItems(0) is read directly.
            lvwDatabase.SelectedItems(0).SubItems(1).Text = SD.State
            ' OpenDatabase reads OD.FullName, so this assignment decides which file is loaded.
            OD = SD                                                                                         'Open database
            OD.SerNum = ""                                                                                  'turn off changes
            ' Cleared so that CloseDatabase raises the build only when the session sets Adjusted
            ' again.
            OD.Adjusted = False
            lblInfo2.Text = SD.Title                                                                        'info status
            ' The state, buttons and command text are updated before the load starts, so the form
            ' already shows the new state while OpenDatabase runs.
            StateIndexChanged()                                                                             'change state and command button
            OpenTextCmd(False)                                                                              'modify commandText
            OpenDatabase()                                                                                  'open database
        Else
            CloseDatabase()                                                                                 'Close database 
        End If
    End Sub
    ''' <summary>
    ''' Saves the open database back to its file and resets the form. It stops early, leaving the
    ''' database open, when checkBiography fails.
    ''' </summary>
    Private Sub CloseDatabase()
        ' Articles with an empty or repeated title are marked and the database stays open. They are
        ' checked again on the Biography tab, so that the error replaces that tab's hint.
        If Not checkBiography() Then TabControl.SelectedTab = tbpBio : checkBiography() : Exit Sub
        TabControl.Enabled = False                                                                          'disable TabControl
        Inform(If(bLge, "Ukládání databáze...", "Saving database..."), 0)                                   'info message
        Me.Cursor = Cursors.WaitCursor                                                                      'change cursor
        Dim dra As dsAlbum.AlbaRow
        Dim drm As dsAlbum.MainRow
        ' The last album row is deleted when it is still Added. OpenDatabase accepts all Alba
        ' changes after reading, so only a row added during the session can be in that state. Alba
        ' must hold at least one row.
        dra = DsEncyklopedie.Alba.Item(DsEncyklopedie.Alba.Count - 1)
        If dra.RowState = DataRowState.Added Then
            dra.Delete()
        End If
        saveModLyric()
        memRelation = ""
        DsLoad.Clear()                                                                                      'clear database for import
        Dim lvdItem As New ListViewItem
        ' Finds the list entry whose Tag equals the open file's path. The build and date columns
        ' below are written to this item.
        For Each lvdItem In lvwDatabase.Items                                                               'select right database from listview
            If lvdItem.Tag.ToString = OD.FullName Then
                Exit For
            End If
        Next
        Dim sPsw As String
        SD.State = "ready"                                                                                  'modify lvwDatabase
        lvdItem.SubItems(1).Text = SD.State
        drm = DsEncyklopedie.Main(0)                                                                        'open mainRow
        drm.tema = cboTheme.Text                                                                            'set theme
        ' Only an adjusted database gets a new build, OD.Build plus one, and today's change date.
        ' The list columns show the build and the created–changed date range.
        If OD.Adjusted Then                                                                                 'if we modify database
            drm.stavba = OD.Build + 1
            drm.zmeneno = Today
            lvdItem.SubItems(2).Text = drm.stavba
            lvdItem.SubItems(3).Text = drm.zalozeno.ToShortDateString & "-" & drm.zmeneno.ToShortDateString
        End If
        ' The key is built from zalozeno exactly as when opening, then the forward pass runs. This
        ' must happen before WriteXml so the file is stored in its protected form.
        If drm.heslo <> "" Then                                                                             'encrypt database with password
            sPsw = drm.zalozeno.Day & "." & drm.zalozeno.Month & "." & drm.zalozeno.Year
            SE.Password = sPsw & dbPassword
            EncryptDatabase(DsEncyklopedie, True)
        End If
        ' The dataset is written and then cleared, so nothing of this database stays in memory. A
        ' later open reads it again from disk.
        DsEncyklopedie.WriteXml(OD.FullName)                                                                'save database
        DsEncyklopedie.Clear()
        OD.State = "close"                                                                                  'modify right state
        ' The selection handler is called directly so the list state and buttons match the closed
        ' database.
        lsvDatabase_SelectedIndexChanged(lvwDatabase, EventArgs.Empty)                                      'read SD again from the list, change state and command button
        OpenTextCmd(True)                                                                                   'modify commandText
        lblInfo2.Text = ""                                                                                  'clear status text
        TabControl.Enabled = True                                                                           'enable TabControl
        Inform(If(bLge, "Databáze uložena.", "Database saved."), -1)                                        'info message
        Me.Cursor = Cursors.Default                                                                         'return default cursor
    End Sub
    ''' <summary>
    ''' Applies SE.Crypt to a fixed set of text fields, in the direction chosen by bEnc: the four
    ''' Main text fields, album names, biography text, song names and lyrics. Other columns, such as
    ''' SerNum, titles and the Song key in Texty, are never passed, so the merge and combos can
    ''' match on them in either form. Callers pair False after reading with True before writing; two
    ''' calls with the same flag would apply the step twice.
    ''' </summary>
    Private Sub EncryptDatabase(ByVal dBase As dsAlbum, ByVal bEnc As Boolean)

        For Each drMain As dsAlbum.MainRow In dBase.Main                                                    'main row
            drMain.heslo = SE.Crypt(bEnc, drMain.heslo)
            drMain.zakladatel = SE.Crypt(bEnc, drMain.zakladatel)
            drMain.kontakt = SE.Crypt(bEnc, drMain.kontakt)
            drMain.umelec = SE.Crypt(bEnc, drMain.umelec)
        Next
        For Each draAlbum As dsAlbum.AlbaRow In dBase.Alba                                                  'albums names
            draAlbum.Album = SE.Crypt(bEnc, draAlbum.Album)
        Next
        For Each drbBio As dsAlbum.BiographyRow In dBase.Biography                                          'biography text
            drbBio.Bio = SE.Crypt(bEnc, drbBio.Bio)
        Next
        For Each drsSong As dsAlbum.SkladbyRow In dBase.Skladby                                             'song
            drsSong.Song = SE.Crypt(bEnc, drsSong.Song)
        Next
        For Each dratText As dsAlbum.TextyRow In dBase.Texty                                                'lyrics
            dratText.Lyric = SE.Crypt(bEnc, dratText.Lyric)
        Next

    End Sub
    ''' <summary>
    ''' Loads OD.FullName into DsEncyklopedie and fills every tab. The progress bar has six steps,
    ''' matching the pbr.Value updates below.
    ''' </summary>
    Private Sub OpenDatabase()
        Dim sPsw As String
        TabControl.Enabled = False                                                                          'disable TabControl
        Inform(If(bLge, "Otevírání databáze...", "Opening database..."), 0)                                 'info message
        Me.Cursor = Cursors.WaitCursor                                                                      'change cursor
        pbr.Value = 0
        pbr.Maximum = 6
        pbr.Visible = True
        cboSerNumL.Text = ""
        ' The load runs on the UI thread, so DoEvents lets the status text, cursor and progress
        ' bar repaint between steps.
        Application.DoEvents()                                                                              'delivery message
        dgSongs.DataSource = Nothing
        dgLyric.DataSource = Nothing
        ' The grids are unbound before the file is read and decryption rewrites the rows, so they
        ' do not react to each change while loading.
        dgAlbum.DataSource = Nothing                                                                        'clear data from DataGrid - wait for release Dataset
        dgOwners.DataSource = Nothing
        dgBio.DataSource = Nothing
        dgMembers.DataSource = Nothing
        DsEncyklopedie.ReadXml(OD.FullName)                                                                 'open database
        ' Marks every album row Unchanged after reading. CloseDatabase relies on this when it
        ' treats an Added last row as one created in this session.
        DsEncyklopedie.Alba.AcceptChanges() 'for save after built      
        pbr.Value = 1
        Application.DoEvents()                                                                              'delivery message
        'open default directory
        Dim drm As dsAlbum.MainRow
        drm = DsEncyklopedie.Main.Item(0)                                                                   'Main row
        ' The version is taken from the Main row before any other data is loaded.
        OD.Version = drm.verze                                                                              'open database version for modify
        If Not drm.IsuvodNull Then
            picUvod.Image = ItemToImage(drm.Item("uvod"))                                                   'show image preloadin screen
            picOpen.Image = picUvod.Image
            ' Centers the preview in the database tab. For example, a tab 400 high and a picture
            ' 100 high give a top of 200 − 50 = 150.
            picOpen.Top = CInt(tbpDatabase.Height / 2) - CInt(picOpen.Height / 2)
            picOpen.Left = CInt(tbpDatabase.Width / 2) - CInt(picOpen.Width / 2)
            picOpen.Visible = True
        End If
        Application.DoEvents()                                                                              'delivery message

        Loading = True                                                                                      'protection module lyric
        ' The key is built from the zalozeno date read through CDate, in the same day.month.year
        ' form as the merge and close paths.
        sPsw = CDate(drm.Item("zalozeno")).Day & "." & CDate(drm.Item("zalozeno")).Month & "." & CDate(drm.Item("zalozeno")).Year 'decrypt
        SE.Password = sPsw & dbPassword                                                                     'decrypt
        ' The reverse pass runs only when this heslo check is non-empty. An unprotected file is
        ' used as stored.
        If SE.Decrypt(drm.Item("heslo").ToString) <> "" Then                                                'decrypt
            EncryptDatabase(DsEncyklopedie, False)
        End If
        'load data to combobox
        loadCombo(cboYear, DsEncyklopedie.Alba, "Released")
        loadCombo(cboAlbum, DsEncyklopedie.Alba, "Album")
        loadCombo(cboSerNumL, DsEncyklopedie.Alba, "SerNum")
        loadCombo(cboSong, DsEncyklopedie.Skladby, "Song")
        loadCombo(cboOwner, DsEncyklopedie.Owners, "Owner")
        loadCombo(cboSongL, DsEncyklopedie.Texty, "Song")
        loadCombo(cboLinguaL, DsEncyklopedie.Texty, "Lingua")
        pbr.Value = 2

        ' The remaining loaders run in this order between progress steps 3 and 6; the last loaders
        ' follow after step 6 is shown.
        loadColors()                                                                                        'nacteni do combo a nastaveni prostredi dle aktualniho
        loadAdmin()                                                                                         'load admin database settings
        pbr.Value = 3

        loadFindA()                                                                                         'fill album combos and set album finder
        pbr.Value = 4

        loadAlbum()                                                                                         'load and locked album Tabpage 
        pbr.Value = 5

        loadFindL()                                                                                         'load and set find lyric combos
        loadLyric("")
        pbr.Value = 6

        loadBand()                                                                                          'load and set data about band members
        loadBio()                                                                                           'load and set text biography

        picOpen.Visible = False
        picOpen.Image = Nothing
        TabControl.Enabled = True                                                                           'enable Tabcontrol
        pbr.Visible = False
        Inform(If(bLge, "Databáze ", "Database ") & OD.Title & If(bLge, " otevřena.", " was opened."), 2)   'info message
        Inform(If(bLge, "Všechny stránky zpřístupněny.", "All pages have been opened."), -1)                'info message
        Me.Cursor = Cursors.Default                                                                         'default cursor
        Loading = False                                                                                     'protection modules lyric
    End Sub
    ''' <summary>
    ''' Fixed margins keep the list and the button panel apart. For example, an 800-pixel-wide
    ''' TabControl gives a 640-pixel list and a panel at 655, leaving 15 pixels between them.
    ''' </summary>
    Private Sub ResizeDatabases()
        'Main file Lists
        lvwDatabase.Height = TabControl.Height - 45                                                         'heigth lvwdatabase
        lvwDatabase.Width = TabControl.Width - 160                                                          'width lvwdatabase
        panDbase.Left = TabControl.Width - 145                                                              'move button panel
    End Sub
End Class
