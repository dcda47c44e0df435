' Converts an older database, read over OLE DB, into the current XML dataset format, and runs the
' main form's database list: selection, sorting, copying and creation. The convert worker reads
' the source file named in the shared SD record one table at a time. It copies the rows into a
' typed dsAlbum, reports counts and progress through Inform and Progress, backs up any file in the
' way, may encrypt, and writes XML. Its completion handler then shows the report and reloads the
' list. Selecting a list item fills SD, and StateIndexChanged reads SD.State to decide which
' buttons are enabled.
Imports System.ComponentModel
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Convert"

    ''' <summary>
    ''' Runs on the background worker and relies on SD.FullName and SD.Title, which were set by the
    ''' list selection before the worker started. Tables are copied in a fixed order: Main, Alba,
    ''' Skladby, Texty, Owners, Members, Biography, Barvy. Each section gets its own command,
    ''' adapter and DataSet, and all three are disposed before the next section starts.
    ''' </summary>
    Private Sub bgwConvertDatabase_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim Q As OleDbCommand, D As OleDbDataAdapter, cnSource As OleDbConnection

        ' The connection is never opened explicitly; DataAdapter.Fill opens a closed connection
        ' for each read and closes it again afterwards.
        cnSource = New OleDbConnection(ConnStr(SD.FullName))

        Dim DR As DataRow, DS As DataSet, FI As FileInfo, iText As String, strNewDB As String

        ' Only one Main row is created. The loop below overwrites its fields for every source row,
        ' so the single row added after the loop holds the values of the last source row.
        Dim dsNew As New dsAlbum : DR = dsNew.Main.NewRow

        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Main"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        D.Fill(DS)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR("umelec") = DR1("umelec")
            DR("zakladatel") = DR1("zakladatel")
            DR("kontakt") = DR1("kontakt")
            ' The build counter goes up by one per conversion; for example, a source stavba of 7
            ' is stored as 8.
            DR("stavba") = CInt(DR1("stavba")) + 1
            DR("zalozeno") = DR1("zalozeno")
            DR("zmeneno") = DR1("zmeneno")
            DR("tema") = DR1("tema")
            DR("uvod") = DR1("uvod")
            ' Source rows with verze below 406 have heslo passed through Cipher; for example,
            ' verze 405 is ciphered, while 406 and above are copied unchanged.
            If CInt(DR1("verze")) < 406 Then DR("heslo") = Cipher(CStr(DR1("heslo"))) Else DR("heslo") = DR1("heslo")
            DR("prehravac") = ""
            ' Stamping dbVer marks the written file as the current format, whatever verze the
            ' source carried.
            DR("verze") = dbVer
        Next

        dsNew.Main.Rows.Add(DR)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        Inform(If(bLge, "Převádějí se alba...", "Converting albums..."), 1)
        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Alba"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        ' Each section resets the progress value to 0 and sets the maximum to that table's row
        ' count, then advances by one per copied row, so the bar fills once per table.
        D.Fill(DS) : Progress("val", 0) : Progress("max", DS.Tables(0).Rows.Count)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR = dsNew.Alba.NewRow()
            DR("SerNum") = DR1("SerNum")
            DR("Album") = DR1("Album")
            DR("Tried") = DR1("Tried")
            DR("Released") = DR1("Released")
            DR("Kind") = DR1("Kind")
            DR("Genre") = DR1("Genre")
            DR("Label") = DR1("Label")
            DR("Producent") = DR1("Producent")
            DR("RecordMix") = DR1("RecordMix")
            DR("Cover") = DR1("Cover")
            DR("Details") = DR1("Details")
            DR("obrazek") = DR1("obrazek")
            dsNew.Alba.Rows.Add(DR) : Progress("+", 1)
        Next : Inform(If(bLge, "celkem alb: ", "total albums: ") & dsNew.Alba.Rows.Count, 2)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        Inform(If(bLge, "Převádějí se skladby...", "Converting songs..."), 1)
        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Skladby"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        D.Fill(DS) : Progress("val", 0) : Progress("max", DS.Tables(0).Rows.Count)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR = dsNew.Skladby.NewRow()
            DR("SerNum") = DR1("SerNum")
            DR("Num") = DR1("Num")
            DR("Song") = DR1("Song")
            DR("Details") = DR1("Details")
            DR("Minutes") = DR1("Minutes")
            ' Music has no source column and is set to an empty string on every song.
            DR("Music") = ""
            dsNew.Skladby.Rows.Add(DR) : Progress("+", 1)
        Next : Inform(If(bLge, "celkem skladeb: ", "total songs: ") & dsNew.Skladby.Rows.Count, 2)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        Inform(If(bLge, "Převádějí se texty...", "Converting lyrics..."), 1)
        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Texty"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        D.Fill(DS) : Progress("val", 0) : Progress("max", DS.Tables(0).Rows.Count)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR = dsNew.Texty.NewRow()
            DR("Song") = DR1("Song")
            DR("Lingua") = DR1("Lingua")
            DR("Title") = DR1("Title")
            DR("Lyric") = DR1("Lyric")
            dsNew.Texty.Rows.Add(DR) : Progress("+", 1)
        Next : Inform(If(bLge, "celkem textů: ", "total lyrics: ") & dsNew.Texty.Rows.Count, 2)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        Inform(If(bLge, "Převádějí se vlastníci...", "Converting owners..."), 1)
        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Owners"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        D.Fill(DS) : Progress("val", 0) : Progress("max", DS.Tables(0).Rows.Count)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR = dsNew.Owners.NewRow()
            DR("Owner") = DR1("Owner")
            DR("Contact") = DR1("Contact")
            DR("SerNum") = DR1("SerNum")
            dsNew.Owners.Rows.Add(DR) : Progress("+", 1)
        Next : Inform(If(bLge, "celkem vlastníků: ", "total owners: ") & dsNew.Owners.Rows.Count, 2)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        Inform(If(bLge, "Převádí se skupina...", "Converting band..."), 1)
        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Members"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        D.Fill(DS) : Progress("val", 0) : Progress("max", DS.Tables(0).Rows.Count)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR = dsNew.Members.NewRow()
            DR("Member") = DR1("Member")
            DR("Ex") = DR1("Ex")
            DR("Birth") = DR1("Birth")
            DR("ComeFrom") = DR1("ComeFrom")
            DR("Status") = DR1("Status")
            DR("Instrument1") = DR1("Instrument1")
            DR("Instrument2") = DR1("Instrument2")
            DR("Details") = DR1("Details")
            DR("portrait") = DR1("portrait")
            dsNew.Members.Rows.Add(DR) : Progress("+", 1)
        Next : Inform(If(bLge, "celkem členů: ", "total members: ") & dsNew.Members.Rows.Count, 2)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        Inform(If(bLge, "Převádí se biografie...", "Converting biography..."), 1)
        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Biography"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        D.Fill(DS) : Progress("val", 0) : Progress("max", DS.Tables(0).Rows.Count)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR = dsNew.Biography.NewRow()
            DR("Title") = DR1("Title")
            ' The old Author column is folded into Bio after two NR separators; for example, Bio
            ' "text" with Author "name" becomes "text" NR NR "name". A null Author becomes an
            ' empty string through ToString.
            DR("Bio") = DR1("Bio").ToString & NR & NR & DR1("Author").ToString
            dsNew.Biography.Rows.Add(DR) : Progress("+", 1)
        Next : Inform(If(bLge, "celkem článků: ", "total articles: ") & dsNew.Biography.Rows.Count, 2)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        Inform(If(bLge, "Převádějí se témata...", "Converting themes..."), 1)
        Q = New OleDbCommand("SEL", cnSource) : Q.CommandText = "SELECT * FROM Barvy"
        D = New OleDbDataAdapter(Q) : DS = New DataSet
        D.Fill(DS) : Progress("val", 0) : Progress("max", DS.Tables(0).Rows.Count)
        For Each DR1 As DataRow In DS.Tables(0).Rows
            DR = dsNew.Barvy.NewRow()
            DR("Title") = DR1("Title")
            DR("BackgroundColor") = DR1("BackgroundColor")
            DR("BoxColor") = DR1("BoxColor")
            DR("DisabledColor") = DR1("DisabledColor")
            DR("FontBoxColor") = DR1("FontBoxColor")
            DR("FontButtonColor") = DR1("FontButtonColor")
            DR("FontCellColor") = DR1("FontCellColor")
            DR("FontFrameColor") = DR1("FontFrameColor")
            DR("FontSelectionColor") = DR1("FontSelectionColor")
            DR("FontWindowColor") = DR1("FontWindowColor")
            DR("FrameColor") = DR1("FrameColor")
            DR("SelectionColor") = DR1("SelectionColor")
            DR("CellColor") = DR1("CellColor")
            DR("ButtonColor") = DR1("ButtonColor")
            DR("WindowColor") = DR1("WindowColor")
            dsNew.Barvy.Rows.Add(DR) : Progress("+", 1)
        Next : Inform(If(bLge, "celkem témat: ", "total themes: ") & dsNew.Barvy.Rows.Count, 2)
        D.Dispose() : Q.Dispose() : DS.Dispose()

        cnSource.Dispose() : dsNew.Dispose()

        ' The new file always goes into CestaData and is named from SD.Title, whatever folder the
        ' source came from.
        strNewDB = CestaData & "\" & SD.Title & ".hes"
        FI = New FileInfo(strNewDB)
        ' A file already at the target path, which can be the source itself when it lives in
        ' CestaData under the same title, is moved aside so that WriteXml does not overwrite it.
        If FI.Exists Then
            Inform(If(bLge, "Zálohování staré databáze...", "Backuping old database..."), 1)
            ' The backup name is SD.FullName minus its last four characters plus "_bak.hes"; for
            ' example, "C:\Data\Band.hes" becomes "C:\Data\Band_bak.hes". An older backup is
            ' deleted first because FileInfo.MoveTo throws when the destination exists.
            iText = Strings.Left(SD.FullName, SD.FullName.Length - 4) & "_bak.hes" : KillFile(iText, True)
            ' SD.FullName now points at the moved file, so the later report of the old database's
            ' location and size names the backup.
            FI.MoveTo(iText) : SD.FullName = iText
        End If
        Inform(If(bLge, "Vytváření nové databáze...", "Creating new database..."), 1)

        ' This check runs on the value already passed through Cipher. A database with a password is
        ' encrypted, as closing one does, with the founding date as day.month.year without leading
        ' zeros plus dbPassword. For example, 5 March 2004 gives "5.3.2004".
        If dsNew.Main(0).heslo <> "" Then
            iText = CStr(dsNew.Main(0).zalozeno.Day) & "." & CStr(dsNew.Main(0).zalozeno.Month) & "." & CStr(dsNew.Main(0).zalozeno.Year)
            SE.Password = iText & dbPassword : EncryptDatabase(dsNew, True)
        End If

        dsNew.WriteXml(strNewDB) : Inform(If(bLge, "Nová verze databáze vytvořeno do", "New version of database was created to") & NR & "  " & strNewDB & ".", 1)
        ' The size is rounded to the nearest thousand bytes; for example, 12,499 bytes gives
        ' Int(12.999) = 12 kB, and 12,500 bytes gives 13 kB.
        Inform(If(bLge, "  Velikost databáze: ", "  Size of database: ") & Int(FileLen(strNewDB) / 1000 + 0.5) & "kB.", 1)
        ' If nothing was moved, SD.FullName is still the original source path.
        Inform(If(bLge, "Stará verze databáze přesunuta do", "Old version of database was moved to") & NR & "  " & SD.FullName & ".", 1)
        Inform(If(bLge, "  Velikost databáze: ", "  Size of database: ") & Int(FileLen(SD.FullName) / 1000 + 0.5) & "kB.", 1)
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this handler on the UI thread, so the form's controls can be touched
    ''' here. It hides the progress bar, shows the collected Report in a modal frmReport, and
    ''' reloads the database list so the converted file appears.
    ''' </summary>
    Private Sub bgwConvertDatabase_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        pbr.Visible = False : Inform(If(bLge, "Přenos ukončen", "Transfer finished"), -1)
        Dim frmReport As New frmReport With {.Icon = Me.Icon, .ReportList = Report}
        frmReport.ShowDialog(Me)
        threadLoadDatabases()
    End Sub

#End Region

    Private Sub lsvDatabase_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwDatabase.ColumnClick
        If lvwDatabase.Items.Count = 0 Then Return
        ' Only the first row that has this column is sampled (a damaged database has only its name
        ' and state). If its cell parses as a date, the comparer is built with the third argument
        ' True for the whole column.
        Dim sortByNumeric As Boolean
        For Each LI As ListViewItem In lvwDatabase.Items
            If e.Column < LI.SubItems.Count Then sortByNumeric = IsDate(LI.SubItems(e.Column).Text) : Exit For
        Next

        ' The Tag flag flips on every header click, whatever the column. An unset Tag converts to
        ' False, so the first click passes True to the comparer.
        lvwDatabase.Tag = Not CBool(lvwDatabase.Tag)

        ' Assigning ListViewItemSorter makes the ListView sort at once with the new comparer.
        lvwDatabase.ListViewItemSorter = New ListViewItemComparer(e.Column, CBool(lvwDatabase.Tag), sortByNumeric)

    End Sub

    ''' <summary>
    ''' Copies the selected item into SD: Tag holds the file path, the first subitem the state, and
    ''' the second subitem the build when present. The event also fires when the selection is
    ''' cleared; SD is then left as it was, and StateIndexChanged only updates the buttons.
    ''' </summary>
    Private Sub lsvDatabase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDatabase.SelectedIndexChanged

        If lvwDatabase.SelectedItems.Count <> 0 Then
            Dim LI As ListViewItem, FI As FileInfo
            LI = lvwDatabase.SelectedItems(0) : SD.Title = LI.Text
            FI = New FileInfo(LI.Tag.ToString()) : SD.FullName = FI.FullName
            SD.Path = FI.DirectoryName & "\" : SD.State = LI.SubItems(1).Text
            ' Adjusted is reset and Build defaults to 0, so items without a build column, such as
            ' damaged databases, never keep the previous selection's build.
            SD.Adjusted = False : SD.Build = 0 : If LI.SubItems.Count > 2 Then SD.Build = CInt(LI.SubItems(2).Text)
        End If
        StateIndexChanged()

    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim Title As String = If(bLge, "Zkopírovat databázi do...", "Copy database to...")
        Inform(Title, 0) : Dim DLG As New SaveFileDialog
        With DLG
            .Title = Title : .Filter = (If(bLge, "databáze", "database")) & " Music Encyclopedia  (*.hes)|*.hes" : .FileName = SD.Title
            Dim result As DialogResult = DLG.ShowDialog()
            If result = DialogResult.OK Then
                ' Paths are compared case-insensitively, so "Band.hes" and "BAND.HES" count as the
                ' same file and the source is never copied onto itself.
                If LCase(SD.FullName) = LCase(DLG.FileName) Then
                    Inform("err=" + (If(bLge, "Cílový soubor je zdrojový soubor.", "Target file is source file.")), 3)
                    MsgBox((If(bLge, "Nemůžete přepsat zdrojový soubor.", "You can Not rewrite source file.")) & NR & DLG.FileName, MsgBoxStyle.Critical, Title)
                Else
                    ' An existing target is deleted first because FileInfo.CopyTo without an
                    ' overwrite flag throws when the destination exists; the dialog has already
                    ' asked the user about replacing it.
                    If IsFile(DLG.FileName) Then KillFile(DLG.FileName, True)
                    Dim FI As New FileInfo(SD.FullName)
                    FI.CopyTo(DLG.FileName)
                    Inform((If(bLge, "Databáze ", "Database ")) & SD.Title & (If(bLge, " zkopírována do", " was duplicated to")) & NR & DLG.FileName, 2)
                    Inform(If(bLge, "databáze duplikována", "database was duplicated"), -1)
                End If
            Else
                Inform(If(bLge, "kopírování ukončeno.", "option Closed."), 2)
                Inform(If(bLge, "...klikněte Zkopírovat databázi Do", "...click COPY database TO"), -1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Keeps asking for a name until fixName gives one with no matching .hes file in CestaData. On
    ''' each retry, the "already exists" message is shown above the prompt. An empty result from
    ''' fixName leaves without creating anything.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click

        Dim I As String = "", ia As String, OK As Boolean, file As String
        Do
            ia = InputBox(I & NR & NR & (If(bLge, "Vložte jméno nového umělce/skupiny:", "Enter name of new artist/band:")), _
                          (If(bLge, "Vytváření databáze", "Create database")), "")
            If fixName(ia) = "" Then Exit Sub
            ' The file name uses fixName(ia), while the stored artist name at umelec below keeps
            ' the raw text as entered.
            file = CestaData & "\" & fixName(ia) & ".hes"
            If IsFile(file) Then
                I = If(bLge, "Jméno souboru ", "File name ") & UCase(ia) & If(bLge, " již existuje.", " already exists.")
            Else
                OK = True
            End If
        Loop Until OK

        Inform(If(bLge, "Vytváření databáze...", "Creating database..."), 0)

        Dim ds As New dsAlbum : Dim DR As DataRow
        DR = ds.Main.NewRow() : DR("umelec") = ia : DR("zakladatel") = ""
        ' A new database starts at build 1 with today as both the founding and changed date. Its
        ' heslo is empty, so it is written without the encryption step that conversion can apply.
        DR("kontakt") = "" : DR("zalozeno") = Today : DR("zmeneno") = Today : DR("stavba") = 1 : DR("heslo") = ""
        ' Stamping dbVer gives the file the same version mark as a freshly converted one.
        DR("verze") = dbVer : DR("prehravac") = "" : DR("tema") = "" : ds.Main.Rows.Add(DR)
        ds.WriteXml(file) : ds.Dispose()

        Inform((If(bLge, "Velikost databáze: ", "Size of database: ")) & Int(FileLen(file) / 1000 + 0.5) & "kB.", 2)
        Inform((If(bLge, "Vytvořena do: ", "Created to: ")) & file, 1) : showDatabase(New FileInfo(file))
        ' Selecting the new item, wherever a sorted list put it, raises SelectedIndexChanged, which
        ' fills SD and sets the buttons.
        For Each Item As ListViewItem In lvwDatabase.Items
            ' Items are matched on the full path in Tag, the same form that
            ' lsvDatabase_SelectedIndexChanged reads back into SD.FullName.
            If Item.Tag.ToString = New FileInfo(file).FullName Then Item.Selected = True
        Next

    End Sub

    ''' <summary>
    ''' One button serves as both Open and Close; True shows the Open caption and tooltip, and False
    ''' shows Close.
    ''' </summary>
    Private Sub OpenTextCmd(ByVal bOpen As Boolean)
        If bOpen Then
            cmdOpen.Text = If(bLge, "Otevřít", "Open")
            ttp.SetToolTip(cmdOpen, If(bLge, "Zpřístupnit vybranou databázi.", "Open access to selected database."))
        Else
            cmdOpen.Text = If(bLge, "Zavřít", "Close")
            ttp.SetToolTip(cmdOpen, If(bLge, "Uložit změny v databázi a uzavřít přístup.", "Save changes in database and close access."))
        End If
    End Sub

    ''' <summary>
    ''' Starts by disabling all five buttons and restoring the Open caption, then enables only what
    ''' SD.State allows. With an empty list or no selection, it shows a hint and stops. An
    ''' unrecognised state leaves everything disabled.
    ''' </summary>
    Private Sub StateIndexChanged()
        cmdOpen.Enabled = False : cmdConvert.Enabled = False : cmdMerge.Enabled = False
        cmdCopy.Enabled = False : cmdDel.Enabled = False : OpenTextCmd(True)
        If lvwDatabase.Items.Count = 0 Then
            Inform(If(bLge, "...zvolte Vytvořit databázi", "...click CREATE database"), -1) : Exit Sub
        ElseIf lvwDatabase.SelectedItems.Count = 0 Then
            Inform(If(bLge, "...vyberte databázi ze seznamu", "...choose database from list"), -1) : Exit Sub
        End If
        Select Case SD.State
            Case "error"
                Inform(If(bLge, "databáze neidentifikována.", "database wasn´t identified."), -1)
                cmdDel.Enabled = True : cmdCopy.Enabled = True
            Case "old"
                cmdDel.Enabled = True : cmdCopy.Enabled = True : cmdConvert.Enabled = True
                Inform(If(bLge, "...zvolte Převést databázi", "...click CONVERT database"), -1)
            Case "ready"
                cmdOpen.Enabled = True : cmdDel.Enabled = True : cmdCopy.Enabled = True
                Inform(If(bLge, "...zvolte Otevřít databázi", "...click OPEN database"), -1)
                ' Merge is offered only for a "ready" database, and only when OD.Unlock is set.
                If OD.Unlock Then cmdMerge.Enabled = True
            Case "open"
                ' While a database is open, only the same button, now captioned Close, is enabled;
                ' delete, copy, convert and merge stay off.
                OpenTextCmd(False) : cmdOpen.Enabled = True
                Inform(If(bLge, "...zvolte Zavřít databázi", "...click CLOSE database"), -1)
            Case Else
        End Select
    End Sub

End Class
