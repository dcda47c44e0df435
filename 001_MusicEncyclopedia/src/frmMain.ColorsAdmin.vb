' Builds and applies color themes for the main form and runs the admin tab's lock, player and
' intro-picture settings. Themes live in the Colors array. Slots 0 and 1 are fixed palettes, slot
' 2 is the editable "User Colors" working copy, and themes read from the Barvy table are appended
' after them, each title also going into cboTheme. Choosing a theme runs setColors, which copies
' it into slot 2 and repaints the form. The swatch handlers then edit slot 2, and saveColor writes
' it to a new Barvy row. loadAdmin reads Main row 0, and lockUser greys or enables the admin
' fields from OD.Unlock and OD.Heslo.
Imports Music_Encyclopedia.clsNGSRegistry

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Setting of Colors & Theme "

    ''' <summary>
    ''' Must run before loadColors, which appends after these slots and uses checkColor on these
    ''' titles to skip stored rows with the same names; Colors must already hold at least three
    ''' elements.
    ''' </summary>
    Private Sub loadBaseColors()

        'Default Colors
        Dim i As Integer = 0

        Colors(i).Title = "Default Colors"
        Colors(i).FrameColor = Color.NavajoWhite
        Colors(i).FontFrameColor = Color.FromArgb(64, 0, 0)

        Colors(i).BoxColor = Color.FloralWhite
        Colors(i).FontBoxColor = Color.FromArgb(64, 0, 0)
        Colors(i).WindowColor = Color.White
        Colors(i).FontWindowColor = Color.Chocolate

        Colors(i).ButtonColor = Color.FloralWhite
        Colors(i).FontButtonColor = Color.Chocolate
        Colors(i).SelectionColor = Color.Chocolate
        Colors(i).FontSelectionColor = Color.White
        Colors(i).CellColor = Color.White
        Colors(i).FontCellColor = Color.FromArgb(64, 0, 0)
        Colors(i).DisabledColor = Color.White
        Colors(i).BackgroundColor = Color.FloralWhite

        cboTheme.Items.Add(Colors(i).Title)

        'System Colors 
        Dim ii As Integer = 1

        Colors(ii).Title = "System Colors"
        ' Known colors follow the current Windows settings; once this theme is copied to slot 2
        ' and saved through ToWin32, they become fixed RGB values.
        Colors(ii).FrameColor = Color.FromKnownColor(KnownColor.Control)
        Colors(ii).FontFrameColor = Color.FromKnownColor(KnownColor.ControlText)

        Colors(ii).BoxColor = Color.FromKnownColor(KnownColor.Window)
        Colors(ii).FontBoxColor = Color.FromKnownColor(KnownColor.WindowText)
        Colors(ii).WindowColor = Color.FromKnownColor(KnownColor.Control)
        Colors(ii).FontWindowColor = Color.FromKnownColor(KnownColor.ControlText)

        Colors(ii).ButtonColor = Color.FromKnownColor(KnownColor.Control)
        Colors(ii).FontButtonColor = Color.FromKnownColor(KnownColor.ControlText)
        Colors(ii).SelectionColor = Color.FromKnownColor(KnownColor.ActiveCaption)
        Colors(ii).FontSelectionColor = Color.FromKnownColor(KnownColor.ActiveCaptionText)
        Colors(ii).CellColor = Color.FromKnownColor(KnownColor.Window)
        Colors(ii).FontCellColor = Color.FromKnownColor(KnownColor.WindowText)
        Colors(ii).DisabledColor = Color.FromKnownColor(KnownColor.ControlLight)
        Colors(ii).BackgroundColor = Color.FromKnownColor(KnownColor.AppWorkspace)

        cboTheme.Items.Add(Colors(ii).Title)

        Dim iii As Integer = 2
        ' Slot 2 starts as a copy of the defaults and is the only slot the swatch handlers write
        ' to; setColors later overwrites it with whichever theme is chosen.
        Colors(iii) = Colors(0)
        Colors(iii).Title = "User Colors"

        cboTheme.Items.Add(Colors(iii).Title)

    End Sub

    Private Sub cmdDelCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelCol.Click
        ' The button stays disabled until cboTheme_SelectedIndexChanged enables it again for a
        ' theme other than the three built-in ones.
        cmdDelCol.Enabled = False
        deleteColor()
        Inform(If(bLge, "Téma odstraněno.", "Theme was removed."), -1)
    End Sub

    Private Sub deleteColor()
        ' Table rows are matched to the combo text exactly, case included, while the in-memory
        ' entries below are matched ignoring case.
        For Each drD As dsAlbum.BarvyRow In DsEncyklopedie.Barvy
            Dim Name As String = drD.Title
            If Name = cboTheme.Text Then
                ' Delete marks the row for removal in the dataset; the loop exits right after, so
                ' enumeration never continues over a table it has just changed.
                drD.Delete()
                For i As Integer = 0 To UBound(Colors)
                    If LCase(Colors(i).Title) = LCase(Name) Then
                        ' The array slot is kept and only its title blanked, so indexes 0 to 2
                        ' stay fixed and checkColor stops matching the name, which lets the same
                        ' name be saved again later.
                        Colors(i).Title = ""
                    End If
                Next
                cboTheme.Items.Remove(Name)

                Exit For
            End If
        Next
    End Sub

    Private Sub lblBackWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackWindow.Click
        ' Only an OK result changes anything: the color goes into slot 2, its swatch label and the
        ' preview controls that show this role.
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).WindowColor = CD.Color
            lblBackWindow.BackColor = CD.Color

            lblWindow.BackColor = CD.Color
            dgColor.CaptionBackColor = CD.Color
        End If
    End Sub

    Private Sub lblFontWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFontWindow.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).FontWindowColor = CD.Color
            lblFontWindow.BackColor = CD.Color
            lblWindow.ForeColor = CD.Color
        End If
    End Sub

    Private Sub lblBackBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackBox.Click
        If CD.ShowDialog() = DialogResult.OK Then
            ' The box color is previewed on both txtColor and the grid background.
            Colors(2).BoxColor = CD.Color
            lblBackBox.BackColor = CD.Color
            'pro aktuální styl
            txtColor.BackColor = CD.Color
            dgColor.BackgroundColor = CD.Color
        End If
    End Sub

    Private Sub lblFontBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFontBox.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).FontBoxColor = CD.Color
            lblFontBox.BackColor = CD.Color
            'pro aktuální styl
            txtColor.ForeColor = CD.Color
        End If
    End Sub

    Private Sub lblDisabledBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisabledBox.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).DisabledColor = CD.Color
            lblDisabledBox.BackColor = CD.Color
        End If
    End Sub

    Private Sub lblBackFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackFrame.Click
        If CD.ShowDialog() = DialogResult.OK Then
            ' The frame color drives three grid properties in the preview: grid lines, header
            ' background and links.
            Colors(2).FrameColor = CD.Color
            lblBackFrame.BackColor = CD.Color
            'pro aktuální styl
            dgColor.GridLineColor = CD.Color
            dgColor.HeaderBackColor = CD.Color
            dgColor.LinkColor = CD.Color
        End If
    End Sub

    Private Sub lblFontFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFontFrame.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).FontFrameColor = CD.Color
            lblFontFrame.BackColor = CD.Color
            'pro aktuální styl
            dgColor.HeaderForeColor = CD.Color
        End If
    End Sub

    Private Sub lblBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackground.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).BackgroundColor = CD.Color
            lblBackground.BackColor = CD.Color
            'pro aktuální styl
            dgColor.BackgroundColor = CD.Color
        End If
    End Sub

    ''' <summary>
    ''' The selection color is also used for the preview grid's caption text, while the window color
    ''' sets the caption background.
    ''' </summary>
    Private Sub lblBackSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackSelection.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).SelectionColor = CD.Color
            lblBackSelection.BackColor = CD.Color
            'pro aktuální styl
            dgColor.SelectionBackColor = CD.Color
            dgColor.CaptionForeColor = CD.Color
        End If
    End Sub

    Private Sub lblFontSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFontSelection.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).FontSelectionColor = CD.Color
            lblFontSelection.BackColor = CD.Color
            'pro aktuální styl
            dgColor.SelectionForeColor = CD.Color
        End If
    End Sub

    Private Sub lblBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackButton.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).ButtonColor = CD.Color
            lblBackButton.BackColor = CD.Color
            'pro aktuální styl
            cmdButton.BackColor = CD.Color
        End If
    End Sub

    Private Sub lblFontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFontButton.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).FontButtonColor = CD.Color
            lblFontButton.BackColor = CD.Color
            'pro aktuální styl
            cmdButton.ForeColor = CD.Color
        End If
    End Sub

    ''' <summary>
    ''' The cell color maps to the grid's own BackColor, not to BackgroundColor, which the box and
    ''' background swatches set.
    ''' </summary>
    Private Sub lblBackCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBackCell.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).CellColor = CD.Color
            lblBackCell.BackColor = CD.Color
            'pro aktuální styl
            dgColor.BackColor = CD.Color
        End If
    End Sub

    Private Sub lblFontCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFontCell.Click
        If CD.ShowDialog() = DialogResult.OK Then
            Colors(2).FontCellColor = CD.Color
            lblFontCell.BackColor = CD.Color
            'pro aktuální styl
            dgColor.ForeColor = CD.Color
        End If
    End Sub

    Private Sub loadColors()
        ' Appends one slot per stored row whose title is not already present, ignoring case; a
        ' stored row titled like a built-in theme, e.g. "default colors", is skipped, so built-ins
        ' are never shadowed.
        For Each drD As DataRow In DsEncyklopedie.Barvy.Rows
            If Not checkColor(drD("Title")) Then
                DRtoNewCT(drD)
            End If
        Next
    End Sub

    Private Sub DRtoNewCT(ByRef dr As DataRow)
        ' Grows the array by one while keeping existing entries, so indexes of earlier themes
        ' never shift.
        ReDim Preserve Colors(UBound(Colors) + 1)

        Dim i As Integer = UBound(Colors)

        Colors(i).Title = dr("Title")
        ' Columns hold Win32 color integers with red in the low byte; FromWin32 turns 64 back into
        ' RGB(64,0,0), always fully opaque.
        Colors(i).BackgroundColor = ColorTranslator.FromWin32(dr("BackgroundColor"))
        Colors(i).BoxColor = ColorTranslator.FromWin32(dr("BoxColor"))
        Colors(i).ButtonColor = ColorTranslator.FromWin32(dr("ButtonColor"))
        Colors(i).CellColor = ColorTranslator.FromWin32(dr("CellColor"))
        Colors(i).DisabledColor = ColorTranslator.FromWin32(dr("DisabledColor"))
        Colors(i).FontBoxColor = ColorTranslator.FromWin32(dr("FontBoxColor"))
        Colors(i).FontButtonColor = ColorTranslator.FromWin32(dr("FontButtonColor"))
        Colors(i).FontCellColor = ColorTranslator.FromWin32(dr("FontCellColor"))
        Colors(i).FontFrameColor = ColorTranslator.FromWin32(dr("FontFrameColor"))
        Colors(i).FontSelectionColor = ColorTranslator.FromWin32(dr("FontSelectionColor"))
        Colors(i).FontWindowColor = ColorTranslator.FromWin32(dr("FontWindowColor"))
        Colors(i).FrameColor = ColorTranslator.FromWin32(dr("FrameColor"))
        Colors(i).SelectionColor = ColorTranslator.FromWin32(dr("SelectionColor"))
        Colors(i).WindowColor = ColorTranslator.FromWin32(dr("WindowColor"))

        ' Adding the combo item here keeps list and array in step for both callers, loadColors and
        ' saveColor.
        cboTheme.Items.Add(Colors(i).Title)
    End Sub

    ''' <summary>
    ''' LCase on both sides makes "User colors" count as existing; slots blanked by deleteColor have
    ''' title "" and match only an empty title.
    ''' </summary>
    Private Function checkColor(ByVal TitleColorTheme As String) As Boolean
        For Each C As ColorTheme In Colors
            If LCase(C.Title) = LCase(TitleColorTheme) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub cmdSavCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSavCol.Click
        saveColor()
        Inform(If(bLge, "Nové téma přidáno.", "New Theme was added."), -1)
    End Sub

    Private Sub saveColor()
        Dim S As String = ""
        Dim Title As String
        Dim OK As Boolean
        ' Asks again, with the "already exists" line prepended, until a new name is given; an
        ' empty answer, which InputBox also returns on Cancel, leaves OK False and nothing is
        ' saved.
        Do
            Title = InputBox(S & NR & NR & _
                             If(bLge, "Barvy uživatele budou přidány do databáze.", "User Colors will be added to database.") & NR & NR & _
                             If(bLge, "Vložte jméno nového Tématu barev:", "Enter name of this new Theme of colors:"), _
                             If(bLge, "Přidání barev uživatele", "Save User Colors"), "", -1, -1)
            If Title = "" Then
                Exit Do
            End If
            If checkColor(Title) Then
                S = If(bLge, "Téma ", "Theme ") & UCase(Title) & If(bLge, " již existuje.", " already exists.")
            Else
                OK = True
            End If
        Loop Until OK

        If OK Then
            Dim drC As DataRow
            drC = DsEncyklopedie.Barvy.NewRow
            ' The local Colors hides the field here. Because checkColor rejects any name equal to
            ' "User Colors", no other slot shares that title, so this resolves to the working slot
            ' 2.
            Dim Colors As ColorTheme = findColor("User Colors")
            drC("Title") = Title
            ' ToWin32 packs R + G*256 + B*65536 and drops alpha, so Color.FromArgb(64,0,0) is
            ' stored as 64.
            drC("BackgroundColor") = ColorTranslator.ToWin32(Colors.BackgroundColor)
            drC("BoxColor") = ColorTranslator.ToWin32(Colors.BoxColor)
            drC("ButtonColor") = ColorTranslator.ToWin32(Colors.ButtonColor)
            drC("CellColor") = ColorTranslator.ToWin32(Colors.CellColor)
            drC("DisabledColor") = ColorTranslator.ToWin32(Colors.DisabledColor)
            drC("FontBoxColor") = ColorTranslator.ToWin32(Colors.FontBoxColor)
            drC("FontButtonColor") = ColorTranslator.ToWin32(Colors.FontButtonColor)
            drC("FontCellColor") = ColorTranslator.ToWin32(Colors.FontCellColor)
            drC("FontFrameColor") = ColorTranslator.ToWin32(Colors.FontFrameColor)
            drC("FontSelectionColor") = ColorTranslator.ToWin32(Colors.FontSelectionColor)
            drC("FontWindowColor") = ColorTranslator.ToWin32(Colors.FontWindowColor)
            drC("FrameColor") = ColorTranslator.ToWin32(Colors.FrameColor)
            drC("SelectionColor") = ColorTranslator.ToWin32(Colors.SelectionColor)
            drC("WindowColor") = ColorTranslator.ToWin32(Colors.WindowColor)
            ' The row is added first, then DRtoNewCT reads the values back from it, so the new
            ' theme gets an array slot and a combo item in the same step.
            DsEncyklopedie.Barvy.Rows.Add(drC)
            DRtoNewCT(drC)
        End If
    End Sub

    Private Sub cboTheme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTheme.SelectedIndexChanged

        Dim SelTitle As String = cboTheme.Text
        cmdSavCol.Enabled = False
        cmdDelCol.Enabled = True

        ' The three built-in titles can never be deleted, and only User Colors can be saved,
        ' because saveColor always stores slot 2; matching is by exact text.
        If SelTitle = "Default Colors" Or SelTitle = "System Colors" Or SelTitle = "User Colors" Then
            cmdDelCol.Enabled = False
        End If
        If SelTitle = "User Colors" Then
            cmdSavCol.Enabled = True
        End If

        ' setColors also resets slot 2 to a copy of this theme, so unsaved swatch edits are
        ' replaced whenever another theme is picked.
        setColors(SelTitle)

    End Sub

    Private Sub cmdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButton.Click
        ' Applies the edited slot 2 to the whole form and shows its name in the combo.
        cboTheme.Text = "User Colors"
        setColors("User Colors")
    End Sub

    ''' <summary>
    ''' Returns the first title match ignoring case, scanning from slot 0; a title found nowhere,
    ''' such as a stored tema naming a deleted theme, falls back to slot 0.
    ''' </summary>
    Private Function findColor(ByVal TitleColorTheme As String) As ColorTheme
        For Each C As ColorTheme In Colors
            If LCase(TitleColorTheme) = LCase(C.Title) Then
                Return C
            End If
        Next
        Return Colors(0)
    End Function

    Private Sub setColors(ByVal TitleColorTheme As String)
        SelCol = findColor(TitleColorTheme)
        ' Slot 2 becomes the chosen theme under the name User Colors, so the swatch handlers
        ' always edit a working copy of what is shown, and saving needs a fresh name.
        Colors(2) = SelCol
        Colors(2).Title = "User Colors"

        Me.BackColor = SelCol.FrameColor
        ttp.BackColor = SelCol.ButtonColor
        ttp.ForeColor = SelCol.FontButtonColor

        Dim C As Control = Me
        ' getControl gets the form as its starting control plus the theme; lockUser runs after it
        ' and sets the admin fields' colors from the same theme according to the lock state.
        getControl(C, SelCol)

        lockUser(OD.Unlock)
        ' The preview grid shows a selected row only when it has one to select.
        If dgColor.VisibleRowCount > 1 Then dgColor.Select(1)

        ' The swatches show the applied values, so the next swatch edit starts from what is on
        ' screen.
        lblBackWindow.BackColor = SelCol.WindowColor
        lblFontWindow.BackColor = SelCol.FontWindowColor
        lblBackBox.BackColor = SelCol.BoxColor
        lblFontBox.BackColor = SelCol.FontBoxColor
        lblDisabledBox.BackColor = SelCol.DisabledColor
        lblBackFrame.BackColor = SelCol.FrameColor
        lblFontFrame.BackColor = SelCol.FontFrameColor
        lblBackCell.BackColor = SelCol.CellColor
        lblFontCell.BackColor = SelCol.FontCellColor
        lblBackSelection.BackColor = SelCol.SelectionColor
        lblFontSelection.BackColor = SelCol.FontSelectionColor
        lblBackground.BackColor = SelCol.BackgroundColor
        lblBackButton.BackColor = SelCol.ButtonColor
        lblFontButton.BackColor = SelCol.FontButtonColor
    End Sub

#End Region

    Private Sub loadAdmin()
        EPD.SetError(txtArtist, "")
        EPD.SetError(txtFounder, "")
        EPD.SetError(txtContact, "")

        ' Needs at least one row in Main and reads only row 0.
        Dim drD As DsAlbum.MainRow = DsEncyklopedie.Main(0)
        txtArtist.Text = drD.umelec
        txtFounder.Text = drD.zakladatel
        txtContact.Text = drD.kontakt
        txtPlayer.Text = drD.prehravac
        ' An empty stored player path starts detection through checkPlayer("Winamp"), which fills
        ' txtPlayer only when it finds the program.
        If drD.prehravac = "" Then
            checkPlayer("Winamp")
        End If
        cboTheme.Text = drD.tema
        chkNew.Checked = False
        ' While checks is True, chkPic_CheckedChanged returns at once, so setting the box here
        ' opens no picture dialog.
        checks = True
        chkPic.Checked = Not drD.IsuvodNull
        checks = False
        ' Resets the mismatch counter that txtPass_TextChanged counts up.
        a = 0
        OD.Heslo = Cipher(drD.heslo)
        ' With no password stored, the admin part is unlocked straight away.
        If Not OD.Unlock And OD.Heslo = "" Then
            OD.Unlock = True
        End If
    End Sub

    Private Sub checkPlayer(ByVal Player As String)
        ' Any text other than "Winamp" takes the Windows Media Player branch;
        ' llbWinamp_LinkClicked passes the clicked label's text, so the label texts choose the
        ' branch.
        If Player = "Winamp" Then
            Dim _winamp As String = QueryRegValue(HKEY_CLASSES_ROOT, "Winamp.File\shell\enqueue\command", "", "")
            If _winamp <> "" Then
                ' Takes the text between the leading quote and the next quote. For "X:\p.exe" /ADD
                ' "%1", the closing quote is at 10, so Mid(…, 2, 8) gives X:\p.exe. If no such
                ' file exists, the value is treated as absent.
                If IsFile(Mid(_winamp, 2, InStr(3, _winamp, Chr(34), CompareMethod.Binary) - 2)) <> True Then
                    _winamp = ""
                End If

            End If
            If _winamp = "" Then
                llbWinamp.VisitedLinkColor = SelCol.DisabledColor
                MessageBox.Show("Winamp " & If(bLge, "přehrávač není nainstalován.", "player is NOT installed."), _
                    Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                llbWMP.VisitedLinkColor = SelCol.FontButtonColor
                ' Keeps everything up to three characters before "%1", searched ignoring case,
                ' dropping the space and opening quote. In the example, "%1" starts at 18, so
                ' Left(…, 15) gives "X:\p.exe" /ADD.
                txtPlayer.Text = Strings.Left(_winamp, InStr(1, _winamp, "%1", vbTextCompare) - 3)
            End If
        Else
            Dim _WMP As String = "C:\Program Files\Windows Media Player\wmplayer.exe"

            If IsFile(_WMP) Then
                llbWMP.VisitedLinkColor = SelCol.DisabledColor
                ' The path is stored wrapped in quotes, in the same quoted form the Winamp branch
                ' produces.
                txtPlayer.Text = """" & _WMP & """"
            Else
                llbWMP.VisitedLinkColor = SelCol.FontButtonColor
                MessageBox.Show("Windows Media Player " & If(bLge, "není nainstalován.", "is NOT installed."), _
                    Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    Private Sub llbWinamp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbWMP.LinkClicked, llbWinamp.LinkClicked
        checkPlayer(CType(sender, LinkLabel).Text)
    End Sub

    Private Sub showAdmin()
        lockUser(OD.Unlock)

        ' "-locked-" marks a permanent lock; an empty password means nothing is set yet; any other
        ' value waits for typed input.
        If OD.Heslo = "-locked-" Then
            Inform(If(bLge, "správce je uzamčen natrvalo", "admin is permanently locked"), -1)
        ElseIf OD.Heslo = "" Then
            Inform(If(bLge, "...zvolte Uložit nastavení", "...click on SAVE setting"), -1)
        Else
            Inform(If(bLge, "...pro odemčení napište heslo", "...type password to unlock"), -1)
        End If
    End Sub

    ''' <summary>
    ''' OK True makes the artist, founder and contact fields editable and disables the password
    ''' entry; OK False does the reverse and paints the fields with DisabledColor.
    ''' </summary>
    Private Sub lockUser(ByVal OK As Boolean)
        txtPass.Enabled = Not OK
        lblPass.Enabled = Not OK
        txtArtist.ReadOnly = Not OK
        txtFounder.ReadOnly = Not OK
        txtContact.ReadOnly = Not OK
        ' Disabled first; it is re-enabled only when unlocked and chkPic is checked.
        cmdShow.Enabled = False

        chkPic.Enabled = OK
        chkNew.Enabled = OK

        If OK Then
            cmdShow.BackColor = SelCol.BoxColor
            cmdShow.Enabled = chkPic.Checked
            lblUnlock.ForeColor = SelCol.FontWindowColor
            txtPass.BackColor = SelCol.DisabledColor
            cmdSave.BackColor = SelCol.ButtonColor
            txtArtist.BackColor = SelCol.BoxColor
            txtFounder.BackColor = SelCol.BoxColor
            txtContact.BackColor = SelCol.BoxColor
        Else
            cmdShow.BackColor = SelCol.DisabledColor
            lblUnlock.ForeColor = Color.Black
            txtPass.BackColor = SelCol.BoxColor
            cmdSave.BackColor = SelCol.DisabledColor
            txtArtist.BackColor = SelCol.DisabledColor
            txtFounder.BackColor = SelCol.DisabledColor
            txtContact.BackColor = SelCol.DisabledColor
        End If

        cmdSave.Enabled = OK

        ' "-locked-" overrides the lines above, keeping password entry disabled whatever OK is.
        If OD.Heslo = "-locked-" Then
            txtPass.Enabled = False
            txtPass.BackColor = SelCol.DisabledColor
            lblUnlock.Text = If(bLge, "Zamknuto", "LOCKED")
            lblPass.Enabled = False
        Else
            lblUnlock.Text = If(bLge, "Odemknuto", "UNLOCK")
        End If

        ' txtNew follows chkNew independently of OK, and unchecking clears its text; chkNew itself
        ' can only be changed while unlocked.
        If chkNew.Checked Then
            txtNew.BackColor = SelCol.BoxColor
            txtNew.Enabled = True
        Else
            txtNew.BackColor = SelCol.DisabledColor
            txtNew.Text = ""
            txtNew.Enabled = False
        End If
    End Sub


    Private Sub chkNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNew.CheckedChanged
        ' Same rule as at the end of lockUser, applied when the box is toggled.
        If chkNew.Checked Then
            txtNew.BackColor = SelCol.BoxColor
        Else
            txtNew.BackColor = SelCol.DisabledColor
            txtNew.Text = ""
        End If
        txtNew.Enabled = chkNew.Checked
    End Sub

    Private Sub txtPass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass.TextChanged
        ' Checked on every text change, so unlocking happens as soon as the typed text equals the
        ' full password. Heslo then becomes "", and clearing txtPass raises this event again with
        ' "" equal to the empty Heslo.
        If txtPass.Text = OD.Heslo Then
            OD.Unlock = True
            OD.Heslo = ""
            lockUser(OD.Unlock)
            txtPass.Text = ""
            Inform(If(bLge, "správce odemčen", "admin unlocked"), -1)
        Else
            ' Each mismatching change adds one, including each partial entry while typing: an
            ' 8-character correct password adds 7. Only at exactly 30 is the database closed and
            ' the first tab shown. The counter is not reset here; loadAdmin resets it.
            a = a + 1
            If a = 30 Then
                MsgBox(If(bLge, "Špatný heslo.", "Wrong password."), MsgBoxStyle.Critical, If(bLge, "Heslo", "Password"))
                CloseDatabase()
                txtPass.Text = ""
                TabControl.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub chkPic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPic.CheckedChanged
        ' Ignores the change made by loadAdmin while checks is True.
        If checks Then Exit Sub
        If chkPic.Checked Then

            ' A non-empty result is loaded at once as an image path; an empty result unchecks the
            ' box, which re-enters this handler through the Else branch.
            Dim strPic As String = OpenPictureBox()

            If strPic <> "" Then
                picUvod.Image = Nothing
                picUvod.ImageLocation = strPic
                picUvod.Load()
                cmdShow.Enabled = True
            Else
                chkPic.Checked = False
                cmdShow.Enabled = False
                picUvod.Visible = False
            End If
        Else
            picUvod.Image = Nothing
            ' With ImageLocation empty, cmdShow_Click later falls back to the stored intro image.
            picUvod.ImageLocation = ""
            chkPic.Checked = False
            cmdShow.Enabled = False
            picUvod.Visible = False
        End If
    End Sub


    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click

        ' Each click toggles the picture; a click that hides it stops here.
        picUvod.Visible = Not picUvod.Visible
        If Not picUvod.Visible Then Exit Sub

        ' An empty ImageLocation means no file was picked since loading, so the stored uvod bytes
        ' of Main row 0 are shown through ItemToImage.
        If picUvod.ImageLocation = "" Then
            If Not DsEncyklopedie.Main(0).IsuvodNull Then
                picUvod.Image = ItemToImage(DsEncyklopedie.Main(0).uvod)
            Else
                Exit Sub
            End If
        End If
        ' Centers the picture on the tab: a 400-high tab and 100-high picture give 200 − 50 = 150.
        ' CInt rounds halves to even, so 200.5 becomes 200.
        picUvod.Top = CInt(tbpAdmin.Height / 2) - CInt(picUvod.Height / 2)
        picUvod.Left = CInt(tbpAdmin.Width / 2) - CInt(picUvod.Width / 2)
        picUvod.Visible = True
    End Sub

    Private Sub picUvod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUvod.Click
        ' A click on the picture hides it; the next cmdShow click shows it again.
        picUvod.Visible = False
    End Sub
End Class
