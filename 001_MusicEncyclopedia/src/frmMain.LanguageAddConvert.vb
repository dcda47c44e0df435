' Switches the main window's captions, column headers, tooltips and combo items between Czech and
' English, adds an existing database file to the managed list, builds Jet OLEDB connection strings
' and starts conversion of an old database in the background. changeLge reads the shared flag bLge
' and rewrites every visible text, so it is rerun whenever that flag flips. cmdAddFrom_Click lets
' the user pick a .hes file and passes it to addDatabase, which checks it with statusDBase, copies
' it into CestaData, and hands it to showDatabase before selecting the new list entry.
' cmdConvert_Click disables the UI and leaves the conversion itself to BackgroundWorker handlers.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Změnit jazyk "

    ''' <summary>
    ''' Each IIf picks the Czech text when bLge is True and the English one otherwise; both
    ''' arguments are literals, so IIf evaluating both sides costs nothing, and its Object result
    ''' becomes a String through implicit conversion.
    ''' </summary>
    Private Sub changeLge()
        ' hlavní okno
        tbpDatabase.Text = IIf(bLge, "Databáze", "Database")
        ' The trailing and leading spaces pad tab captions to similar widths; the padding differs
        ' per language, so keep both strings when editing one.
        tbpAdmin.Text = IIf(bLge, "Správce   ", "Admin     ")
        tbpFindA.Text = IIf(bLge, "   Hledat", "     Find")
        tbpAlbum.Text = IIf(bLge, "Alba   ", "Album     ")
        tbpFindL.Text = IIf(bLge, "   Hledat", "     Find")
        tbpLyric.Text = IIf(bLge, "Texty   ", "Lyric     ")
        tbpBand.Text = IIf(bLge, "   Skupina", "     Band")
        tbpBio.Text = IIf(bLge, "Biografie  ", "Biography   ")
        tbpAbout.Text = IIf(bLge, "  Vyrobil", "   About")
        '=============================================================
        ' Databáze - Databáze albumů uložené v počítači
        Dim SS As String = "                    "
        ' SS adds twenty spaces on each side of the sub-tab captions to widen the tabs; the Czech
        ' and English values of the album caption are the same word.
        tbpDisc.Text = SS & IIf(bLge, "album", "album") & SS
        tbpSongs.Text = SS & IIf(bLge, "skladby", "songs") & SS
        tbpOwners.Text = SS & IIf(bLge, "vlastníci", "owners") & SS
        chdName.Text = IIf(bLge, "Umělec", "Artist")
        chdState.Text = IIf(bLge, "Stav", "State")
        chdBuild.Text = IIf(bLge, "Verze", "Build")
        chdDate.Text = IIf(bLge, "Datum vzniku", "Build date")
        chdAutor.Text = IIf(bLge, "Zakladatel", "Founder")
        chdContact.Text = IIf(bLge, "Kontakt", "Contact")
        chdSize.Text = IIf(bLge, "Velikost", "Size")
        ' The Open button doubles as Close: its caption follows SD.State, so it shows Close only
        ' while that state equals "open", and a language change keeps the current open or closed
        ' label.
        cmdOpen.Text = IIf(SD.State = "open", IIf(bLge, "Zavřít", "Close"), IIf(bLge, "Otevřít", "Open"))
        cmdCreate.Text = IIf(bLge, "Vytvořit", "Create")
        cmdAddFrom.Text = IIf(bLge, "Přidat z...", "Add from...")
        cmdDel.Text = IIf(bLge, "Smazat", "Delete")
        cmdCopy.Text = IIf(bLge, "Kopii do...", "Copy to...")
        cmdMerge.Text = IIf(bLge, "Sloučit", "Merge")
        cmdConvert.Text = IIf(bLge, "Převést", "Convert")

        ttp.SetToolTip(cmdOpen, IIf(bLge, "Zpřístupnit vybranou databázi.", "Open access to selected database."))
        ttp.SetToolTip(cmdCreate, IIf(bLge, "Vytvořit novou databázi umělce.", "Create new database of music artist."))
        ttp.SetToolTip(cmdAddFrom, IIf(bLge, "Přidat databázi do seznamu z jiné lokace.", "Add database to list from a location."))
        ttp.SetToolTip(cmdCopy, IIf(bLge, "Zálohovat vybranou databázi do jiné lokace.", "Backup selected database to a destination."))
        ttp.SetToolTip(cmdConvert, IIf(bLge, "Převést starou databázi do nového typu.", "Convert old selected database to new one."))
        ttp.SetToolTip(cmdDel, IIf(bLge, "Smazat vybranou databázi trvale.", "Delete selected database permanently."))
        ttp.SetToolTip(cmdMerge, IIf(bLge, "Přenést nové data z otevřené databáze do vybrané databáze.", "Transfer new data from open database to selected database."))
        '=============================================================
        ' Správce - Změnit nastavení databáze
        gbxAdmin.Text = IIf(bLge, "Správce databáze", "Database admin")
        cmdSave.Text = IIf(bLge, "Uložit", "Save")
        ttp.SetToolTip(cmdSave, IIf(bLge, "Uložit nastavení správce.", "Save admin setting."))

        lblPass.Text = IIf(bLge, "Heslo", "Password")
        lblArtist.Text = IIf(bLge, "Umělec", "Artist")
        lblFounder.Text = IIf(bLge, "Zakladatel", "Founder")
        lblContact.Text = IIf(bLge, "Kontakt", "Contact")

        chkNew.Text = IIf(bLge, "Nové heslo", "New password")
        chkPic.Text = IIf(bLge, "Úvodní obrázek", "Welcome picture")

        lblPlayer.Text = IIf(bLge, "Externí přehrávač ", "External player like")
        ' These Left values are computed from the Width of the preceding control, so they must run
        ' after the Text assignments above them; for example, lblPlayer at Left 10 with Width 120
        ' puts llbWinamp at 130, and lblOr then starts where llbWinamp ends.
        llbWinamp.Left = lblPlayer.Left + lblPlayer.Width
        lblOr.Text = IIf(bLge, "nebo", "or")
        lblOr.Left = llbWinamp.Left + llbWinamp.Width
        ' WMP link is placed last because its position depends on lblOr, which depends on
        ' llbWinamp, forming a left-to-right chain.
        llbWMP.Left = lblOr.Left + lblOr.Width

        gbxColors.Text = IIf(bLge, "Barvy", "Colors")
        cmdDelCol.Text = IIf(bLge, "Odstranit", "Remove")
        cmdSavCol.Text = IIf(bLge, "Přidat", "Add")
        cmdButton.Text = IIf(bLge, "Button - Zkus barvy", "Button - Try colours")

        ttp.SetToolTip(cmdDelCol, IIf(bLge, "Odstranit vybrané téma.", "Remove selected theme."))
        ttp.SetToolTip(cmdSavCol, IIf(bLge, "Založit nové téma z aktuálních barev.", "Add new theme from current colours."))
        ttp.SetToolTip(cmdButton, IIf(bLge, "Použít připravené barvy.", "Use ready theme."))

        lblTheme.Text = IIf(bLge, "Barvy", "Theme")
        lblBack.Text = IIf(bLge, "Plocha", "Back")
        lblFont.Text = IIf(bLge, "Písmo", "Font")
        lblNext.Text = IIf(bLge, "Další", "Next")
        lblControls.Text = IIf(bLge, "Objekty", "Controls")
        '=============================================================
        ' Hledat alba - Vyhledat album 
        gbxFindA.Text = IIf(bLge, "Vyhledat alba podle", "Look up albums according to")

        cmdFindA.Text = IIf(bLge, "Najít", "Find")
        cmdPrint.Text = IIf(bLge, "Tisk", "Print")

        lblAlbum.Text = IIf(bLge, "albumu", "album")
        lblSong.Text = IIf(bLge, "skladby", "song")
        lblOwner.Text = IIf(bLge, "vlastníka", "owner")
        lblKind.Text = IIf(bLge, "druhu", "kind")

        cmiList.Text = IIf(bLge, "Tisk seznamu", "Print list")
        cmiItems.Text = IIf(bLge, "Tisk položek...", "Print items...")

        dgtbcDisc.HeaderText = IIf(bLge, "Číslo disku", "Disc number")
        dgtbcAlbum.HeaderText = IIf(bLge, "Album", "Album")
        dgtbcReleased.HeaderText = IIf(bLge, "Vydáno", "Released")
        dgtbcKind.HeaderText = IIf(bLge, "Druh", "Kind")
        dgtbcSongs.HeaderText = IIf(bLge, "Skladby", "Songs")
        dgtbcTried.HeaderText = IIf(bLge, "Ověřeno", "Tried")
        '=============================================================
        ' Alba - Seznam téhož alba vývěsní desky
        gbxAlbum.Text = IIf(bLge, "Pohled na album", "View to album")

        lblKindA.Text = IIf(bLge, "Druh", "Kind")
        lblAlbumV.Text = IIf(bLge, "Album", "Album")
        chkTried.Text = IIf(bLge, "Ověřeno", "Authenticated")
        lblSerNum.Text = IIf(bLge, "Číslo disku", "Disc number")
        lblYear.Text = IIf(bLge, "Rok", "Year")
        lblGenreA.Text = IIf(bLge, "Žánr", "Genre")
        lblCover.Text = IIf(bLge, "Buklet", "Cover")
        lblLabel.Text = IIf(bLge, "Značka", "Label")
        ' The doubled ampersand shows as a single & in the English label, because a label treats
        ' one & as a mnemonic prefix.
        lblRecord.Text = IIf(bLge, "Nahrál a mixoval", "Record && mix")
        lblProducent.Text = IIf(bLge, "Producent", "Producer")
        lblDetails.Text = IIf(bLge, "Zajímavosti", "Features")

        ' The cover prompt is built from pieces joined by NR, with NR also in front; txtBand later
        ' copies this text, so this line must run before the band section.
        txtPic.Text = NR & IIf(bLge, "klikněte zde" & NR & "pro vložení" & NR & "bukletu min." & NR & "100x100 pix", "click here to" & NR & "insert(picture)" & NR & "of cover min." & NR & "100x100 pix")

        cmdPrintA.Text = IIf(bLge, "Tisk", "Print")
        cmdSaveA.Text = IIf(bLge, "Uložit", "Save")
        cmdAddA.Text = IIf(bLge, "Nové", "New")
        cmdRemoveA.Text = IIf(bLge, "Smazat", "Remove")
        cmdBackA.Text = IIf(bLge, "Zpět", "Back")
        cmdNextA.Text = IIf(bLge, "Další", "Next")

        ttp.SetToolTip(cmdPrintA, IIf(bLge, "Vytisknout toto album.", "Print this album."))
        ttp.SetToolTip(cmdSaveA, IIf(bLge, "Uložit toto album (bez skladeb a vlastníků).", "Save this album (no songs and owners)."))
        ttp.SetToolTip(cmdAddA, IIf(bLge, "Přidat nové album.", "Add new album."))
        ttp.SetToolTip(cmdRemoveA, IIf(bLge, "Smazat toto album trvale.", "Delete this album permanently."))
        ttp.SetToolTip(cmdBackA, IIf(bLge, "Přejít na předešlé album.", "Go to previous album."))
        ttp.SetToolTip(cmdNextA, IIf(bLge, "Přejít na další album.", "Go to next album."))
        '=============================================================
        ' Skladby - Skladby
        gbxSongs.Text = IIf(bLge, "Pohled na skladby tohoto alba", "View to songs of this album")

        cmdSaveS.Text = IIf(bLge, "Uložit", "Save")
        cmdRemoveS.Text = IIf(bLge, "Odstranit", "Remove")
        cmdPlayS.Text = IIf(bLge, "Přehrát", "Play")
        cmdBackS.Text = IIf(bLge, "Zpět", "Back")
        cmdNextS.Text = IIf(bLge, "Další", "Next")

        ttp.SetToolTip(cmdSaveS, IIf(bLge, "Uložit skladby.", "Save songs."))
        ttp.SetToolTip(cmdRemoveS, IIf(bLge, "Odstranit vybranou skladbu.", "Remove selected song."))
        ttp.SetToolTip(cmdPlayS, IIf(bLge, "Přehrát vybranou skladbu.", "Play selected song."))
        ttp.SetToolTip(cmdBackS, IIf(bLge, "Přejít na předešlé album.", "Go to previous album."))
        ttp.SetToolTip(cmdNextS, IIf(bLge, "Přejít na další album.", "Go to next album."))

        dgtbcNum.HeaderText = IIf(bLge, "Číslo", "Order")
        dgtbcSong.HeaderText = IIf(bLge, "Skladba", "Song")
        dgtbcDetails.HeaderText = IIf(bLge, "Poznámka", "Details")
        dgtbcMinutes.HeaderText = IIf(bLge, "Délka", "Time")
        dgtbcName.HeaderText = IIf(bLge, "Zvuk. soubor", "Music file")
        dgbcLyric.HeaderText = IIf(bLge, "Text", "Lyric")
        '=============================================================
        ' Vlastnící - Vlastnící tohoto alba
        gbxOwners.Text = IIf(bLge, "Pohled na vlastníky tohoto alba", "View to owners of this disc")

        cmdSaveO.Text = IIf(bLge, "Uložit", "Save")
        cmdRemoveO.Text = IIf(bLge, "Odstranit", "Remove")
        cmdGoO.Text = IIf(bLge, "Poslat", "Send")
        cmdBackO.Text = IIf(bLge, "Zpět", "Back")
        cmdNextO.Text = IIf(bLge, "Další", "Next")

        ttp.SetToolTip(cmdSaveO, IIf(bLge, "Uložit vlastníky.", "Save owners."))
        ttp.SetToolTip(cmdRemoveO, IIf(bLge, "Odstranit vybraného vlastníka.", "Remove selected owner."))
        ttp.SetToolTip(cmdGoO, IIf(bLge, "Napsat email nebo navštívit stránku.", "Send email or visit webpage."))
        ttp.SetToolTip(cmdBackO, IIf(bLge, "Přejít na předešlé album.", "Go to previous album."))
        ttp.SetToolTip(cmdNextO, IIf(bLge, "Přejít na další album.", "Go to next album."))

        dgtbcOwner.HeaderText = IIf(bLge, "Vlastník", "Owner")
        dgtbcContact.HeaderText = IIf(bLge, "Kontakt", "Contact")
        '=============================================================
        ' Texty
        gbxFindL.Text = IIf(bLge, "Vyhledat texty podle", "Look up lyrics according to")

        lblSerNumL.Text = IIf(bLge, "čísla disku", "disc number")
        lblSongL.Text = IIf(bLge, "skladby", "song")
        lblLinguaL.Text = IIf(bLge, "jazyka", "language")
        lblPartL.Text = IIf(bLge, "části textu", "text in lyric")
        chkRelation.Text = IIf(bLge, "nepro- pojené", "without relation")

        cmdFindL.Text = IIf(bLge, "Najít", "Find")
        cmdPrintL.Text = IIf(bLge, "Tisk", "Print")

        dgtbcSongL.HeaderText = IIf(bLge, "Skladba", "Song")
        dgtbcLingua.HeaderText = IIf(bLge, "Jazyk", "Language")
        dgtbcTitle.HeaderText = IIf(bLge, "Název", "Title")
        dgtbcRelation.HeaderText = IIf(bLge, "Propojeno", "Relations")

        ' The group caption carries memRelation after a colon, so calling changeLge again
        ' refreshes it with the current value of memRelation as well as the language.
        gbxLyric1.Text = IIf(bLge, "Text a jeho překlady", "Lyric and its translations") & ":   " & memRelation
        ' The four trailing spaces after these lyric labels are kept in both languages.
        lblTitle1.Text = IIf(bLge, "název", "title") & "    "
        lblLingua1.Text = IIf(bLge, "jazyk", "language") & "    "
        lblLyric1.Text = IIf(bLge, "text", "lyric") & "    "

        cmdFindLyric.Text = IIf(bLge, "Najít", "Find")
        cmdPrintLyric.Text = IIf(bLge, "Tisk", "Print")
        cmdNew.Text = IIf(bLge, "Nový", "New")
        cmdRelation.Text = IIf(bLge, "Propojení", "Relation")
        cmdAddLyric.Text = IIf(bLge, "Přidat", "Add")
        cmdRemoveLyric.Text = IIf(bLge, "Odstranit", "Remove")

        ttp.SetToolTip(cmdFindLyric, IIf(bLge, "Najít text ve skladbě nalevo.", "Find text in lyric on left side."))
        ttp.SetToolTip(cmdPrintLyric, IIf(bLge, "Vytisknout text.", "Print lyric."))
        ttp.SetToolTip(cmdNew, IIf(bLge, "Nový text nové skladby.", "New lyric."))
        ttp.SetToolTip(cmdRelation, IIf(bLge, "Změnit propojení textu se skladbou.", "Change relation of lyric to song."))
        ttp.SetToolTip(cmdAddLyric, IIf(bLge, "Přidat nový překlad.", "Add new translation."))
        ttp.SetToolTip(cmdRemoveLyric, IIf(bLge, "Odstranit překlad zobrazený napravo.", "Remove translation on right side."))
        '=============================================================
        ' Skupina
        txtBand.Text = txtPic.Text
        dgMembers.CaptionText = IIf(bLge, "Skupina", "Band")
        gbxMember.Text = IIf(bLge, "O členovi skupiny", "About member of band")
        lblFrom.Text = IIf(bLge, "Pochází z", "Come from")
        lblStatus.Text = IIf(bLge, "Stav", "Status")
        lblInstrument1.Text = IIf(bLge, "Nástroj 1", "Instrument 1")
        lblInstrument2.Text = IIf(bLge, "Nástroj 2", "Instrument 2")
        lblFeature.Text = IIf(bLge, "Podrobnosti", "Details")
        cmdPrintM.Text = IIf(bLge, "Tisk všech", "Print all")
        cmdAddM.Text = IIf(bLge, "Přidat", "Add")
        cmdDeleteM.Text = IIf(bLge, "Odstranit", "Remove")
        dgtbcMember.HeaderText = IIf(bLge, "Jméno", "Name")
        ' Clearing first keeps the list at five entries when the language is switched more than
        ' once; the items are added in the same order in both languages, so an index means the
        ' same status either way.
        cboStatus.Items.Clear()
        cboStatus.Items.Add(IIf(bLge, "svobodný", "single"))
        cboStatus.Items.Add(IIf(bLge, "zasnoubený", "engaged"))
        cboStatus.Items.Add(IIf(bLge, "ženatý", "married"))
        cboStatus.Items.Add(IIf(bLge, "rozvedený", "divorced"))
        cboStatus.Items.Add(IIf(bLge, "ovdovělý", "widowed"))
        '=============================================================
        ' Biografie
        cmdRemoveBio.Text = IIf(bLge, "Odstranit", "Remove")
        cmdPrintBio.Text = IIf(bLge, "Tisk", "Print")
        cmdFindBio.Text = IIf(bLge, "Najít", "Find")
        dgtbcBio.HeaderText = IIf(bLge, "Článek", "Article")
        dgBio.CaptionText = IIf(bLge, "Biografie", "Biography")
        '=============================================================
        ' O produktu
        gbxAbout.Text = IIf(bLge, "O", "About") & " Music Encyclopedia"
        lblFree.Text = IIf(bLge, "Produkt je freeware,", "This product is freeware,")
        lblLic.Text = IIf(bLge, "čtěte licenční podmínky.", "read licence conditions.")
        ' Places the licence label right after the freeware label, whose width has just changed
        ' with its text.
        lblLic.Left = lblFree.Left + lblFree.Width
        llbLingua.Text = IIf(bLge, "změnit jazyk", "change language")
        ' Right-aligns the language link inside the About group with a 7 pixel margin; with a
        ' group 400 wide and a link 90 wide, Left becomes 303.
        llbLingua.Left = (gbxAbout.Width) - 7 - llbLingua.Width
    End Sub

#End Region

#Region " Přidat databázi do seznamu "

    ''' <summary>
    ''' Opens a file dialog limited to *.hes files, starting in CestaData, and on OK passes the
    ''' chosen path to addDatabase; any other result only reports the cancellation.
    ''' </summary>
    Private Sub cmdAddFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFrom.Click
        Dim Title As String = IIf(bLge, "Přidat databázi do seznamu...", "Add database to list...")
        Inform(Title, 0)

        Dim ofd As New OpenFileDialog()
        ofd.Title = Title
        ofd.Filter = IIf(bLge, "databáze", "database") & " Music Encyclopedia (*.hes)|*.hes"
        ofd.CheckFileExists = True
        ofd.InitialDirectory = CestaData
        If ofd.ShowDialog = DialogResult.OK Then
            addDatabase(ofd.FileName)
        Else
            Inform(IIf(bLge, "přidání stornováno.", "option Closed."), 2)
        End If
    End Sub


    ''' <summary>
    ''' Brings an outside database into the list: it refuses a name already present in CestaData,
    ''' refuses files statusDBase reports as damaged or unconvertible, copies a ready file into
    ''' CestaData, then shows and selects the entry.
    ''' </summary>
    Private Sub addDatabase(ByVal FullFileName As String)
        Dim Title As String = IIf(bLge, "Přidat databázi do seznamu...", "Add database to list...")
        Dim NewFile As New IO.FileInfo(FullFileName)
        ' OldFile is the target path inside CestaData with the same file name; the check below
        ' compares by name only, so a different file with an existing name is rejected, and so is
        ' a file picked from CestaData itself.
        Dim OldFile As New IO.FileInfo(CestaData & "\" & NewFile.Name)

        If OldFile.Exists Then
            Inform("err=" & IIf(bLge, "Již existuje v seznamu:zdroj=", "Already exists on list:source=") & FullFileName, 3)
            MsgBox(IIf(bLge, "Již existuje v seznamu: ", "Already exists on the list: ") & NR & FullFileName, MsgBoxStyle.Exclamation, Title)
            Exit Sub
        End If

        ' statusDBase classifies the chosen file by its full path; only "error", "errOLE" and
        ' "ready" get special handling, and any other result skips both the rejection and the
        ' copy, so showDatabase then receives the file at its original location.
        Dim sStatus As String = statusDBase(NewFile.FullName)
        If sStatus = "error" Then
            Inform("err=" & IIf(bLge, "Data soubor je poškozen.", "Database file is damaged."), 3)
            MsgBox(IIf(bLge, "Databázoví soubor je poškozen.", "Database file is damaged.") & NR & NewFile.FullName, MsgBoxStyle.Critical, Title)
            Exit Sub
        End If
        ' "errOLE" stops the add and tells the user, in both languages, to convert the database on
        ' a 32-bit system because 64-bit systems lack the Jet.OLEDB connection.
        If sStatus = "errOLE" Then
            Inform("err=" & IIf(bLge, "Databázi nelze převést.", "Old dbase cant be converted."), 3)
            MsgBox(IIf(bLge, "V 64-bitovém systému není podporováno Jet.OLEDB rozhraní.", "64bit systems do Not suppport Jet.OLEDB connection.") & NR & _
                   IIf(bLge, "Musíte převést databáze na nový typ v 32-bitovém systému.", "You have to convert database to new type in 32bit system."), MsgBoxStyle.Critical, Title)
            Exit Sub
        End If

        ' While copying, the tab control is disabled and the wait cursor shown; DoEvents lets the
        ' status messages and cursor paint before the copy blocks the UI thread.
        If sStatus = "ready" Then
            TabControl.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Inform(IIf(bLge, "kopíruje se soubor: ", "copying file: ") & NewFile.FullName, 4)
            Inform(IIf(bLge, "probíhá kopírování...", "copying file..."), -1)
            Application.DoEvents()
            Try
                ' CopyTo without overwrite throws if the target exists, which the name check above
                ' normally prevents; any exception restores the cursor and tab control before
                ' reporting and leaving, so the UI is not left locked.
                NewFile.CopyTo(OldFile.FullName)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                TabControl.Enabled = True
                MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
                Exit Sub
            End Try
            ' From here NewFile points at the copy in CestaData, so showDatabase and the selection
            ' loop below use the copied path, not the source.
            NewFile = New IO.FileInfo(OldFile.FullName)
            Me.Cursor = Cursors.Default
            TabControl.Enabled = True
            Inform(IIf(bLge, "soubor byl zkopírován do: ", "file was copied to: ") & NewFile.FullName, 4)
        End If

        showDatabase(New IO.FileInfo(NewFile.FullName))
        Inform(NewFile.FullName & IIf(bLge, " byl přidán do seznamu.", " was added to list."), 2)
        ' Selects the entry just added, wherever a sorted list put it.
        For Each Item As ListViewItem In lvwDatabase.Items
            ' Every item's Tag must be non-null, since ToString is called on it; the Tag is
            ' compared with the full path, so more than one item can end up selected if several
            ' share it.
            If Item.Tag.ToString = NewFile.FullName Then Item.Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Builds a Jet 4.0 OLEDB connection string for the given file, embedding the value of
    ''' dbPassword as the database password; the parts are joined in provider, password, data source
    ''' order.
    ''' </summary>
    Private Function ConnStr(ByVal File As String) As String
        Dim Connection As String
        Connection = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Jet OLEDB:Database Password=" & dbPassword & ";" & _
        "Data Source=" & File

        Return Connection
    End Function

#End Region

#Region " Převést starou databázi na novou "

    ' Spustí proces převedení databáze
    Private Sub cmdConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConvert.Click
        ' The progress bar is shown and the tab control disabled before the worker starts; this
        ' method returns right after RunWorkerAsync, leaving the tab control disabled and the wait
        ' cursor set while the two handlers wired below run.
        pbr.Visible = True
        TabControl.Enabled = False
        Inform(IIf(bLge, "Převedení databáze", "Convert database"), 0)
        Me.Cursor = Cursors.WaitCursor

        ' A new BackgroundWorker is created on each click and started without an argument, so
        ' DoWork receives Nothing in its Argument and gets any input from form state.
        Dim old As New System.ComponentModel.BackgroundWorker
        AddHandler old.DoWork, AddressOf bgwConvertDatabase_DoWork
        ' RunWorkerCompleted is raised back on the thread that called RunWorkerAsync, so the
        ' completion handler can touch the form's controls.
        AddHandler old.RunWorkerCompleted, AddressOf bgwConvertDatabase_RunWorkerCompleted

        old.RunWorkerAsync()
    End Sub

#End Region

End Class
