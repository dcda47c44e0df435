Imports System.Threading
Imports System.Drawing.Printing
Imports System.Text
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.Win32
Imports Music_Encyclopedia.SharedMemory
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Reflection

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Public Code "


    ''' <summary>
    ''' Polling timer for the shared-memory channel. It is built and started by timZJS_Create, and
    ''' each of its ticks runs timZJS_Tick.
    ''' </summary>
    Private timZJS As System.Windows.Forms.Timer

    ''' <summary>
    ''' Turns text into base64 TripleDES ciphertext and back. The key is the 16-byte MD5 digest of a
    ''' password, which TripleDES takes as a two-key key.
    ''' </summary>
    Public Class StringEncryption
        ''' <summary>
        ''' Holds the key and mode for every call. Encrypt and Decrypt build a new transform from it
        ''' each time, so a key set through Password applies from the next call on.
        ''' </summary>
        Private DES As New TripleDESCryptoServiceProvider()
        Private MD5 As New MD5CryptoServiceProvider()

        ' Convert password for use as TripleDES key
        Private Function MD5Hash(ByVal value As String) As Byte()
            Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
        End Function

        ' Constructor, when given key
        Public Sub New(ByVal Password As String)
            DES.Key = MD5Hash(Password)
            ' In ECB each 8-byte block is encrypted on its own and no IV is needed, so the same
            ' text under the same key always gives the same base64 string. The Password setter
            ' changes only the key and keeps this mode.
            DES.Mode = CipherMode.ECB
        End Sub

        ' Set password
        Public WriteOnly Property Password() As String
            Set(ByVal Value As String)
                DES.Key = MD5Hash(Value)
            End Set
        End Property

        ' Encrypt, accept any string and return encrypted base64 string
        Public Function Encrypt(ByVal stringToEncrypt As String) As String
            ' UTF-8 bytes are padded by the provider's default PKCS7 padding up to the next
            ' multiple of 8. For example, "hello" is 5 bytes, becomes 8 bytes of ciphertext and
            ' then 12 base64 characters.
            Dim buffer() As Byte = UTF8Encoding.UTF8.GetBytes(stringToEncrypt)
            Return Convert.ToBase64String(DES.CreateEncryptor.TransformFinalBlock(buffer, 0, buffer.Length))
        End Function

        ' Decrypt, accept encrypted base64 string and return decrypted string
        Public Function Decrypt(ByVal encryptedString As String) As String
            ' A blank string, or one whose trimmed text equals NR, returns "" without any
            ' decoding.
            If encryptedString = "" Or Trim(encryptedString) = NR Then Return ""
            ' Bad base64, a wrong key and bad padding all throw here and all come back as "".
            ' Callers therefore cannot tell a failed decryption from an empty plain text.
            Try
                Dim buffer() As Byte = Convert.FromBase64String(encryptedString)
                Return UTF8Encoding.UTF8.GetString(DES.CreateDecryptor.TransformFinalBlock(buffer, 0, buffer.Length))
            Catch
                Return ""
            End Try
        End Function

        ' Encrypt/Decrypt, accept any string, base64 text, encrypt off or decrypt on and return string
        Public Function Crypt(ByVal bEncrypt As Boolean, ByVal sText As String) As String
            ' The flag only picks the direction; both paths share the same key and mode.
            If bEncrypt Then
                Crypt = Encrypt(sText)
            Else
                Crypt = Decrypt(sText)
            End If

        End Function

    End Class
    ''' <summary>
    ''' These delegates let SetText, Progress and ListViewAdd re-invoke themselves on the thread
    ''' that owns the control. Each one matches the signature of the method it wraps.
    ''' </summary>
    Public Delegate Sub ListViewAddCallback(ByVal lvw As ListView, ByVal Item As ListViewItem)
    Public Delegate Sub SetTextCallback(ByVal TextControl As Control, ByVal Text As String)
    Public Delegate Sub pbrCallback(ByVal Vlastnost As String, ByVal Hodnota As Integer)

    ''' <summary>
    ''' Level 0 starts a new report under a heading, 1 and 2 add report lines, 3 an error and 4 a
    ''' file message; every level shows the text in the status line, -1 only there.
    ''' </summary>
    Public Sub Inform(ByVal Text As String, Optional ByVal Level As Integer = -1)
        ' Level 0 replaces the whole Report instead of appending to it, and underlines the heading
        ' with as many "=" as the text has characters. For example, "Import" gets "======".
        Select Case Level
            Case 0
                Report = Text & NR & New String("="c, Len(Text)) & NR
            Case 1
                Report &= Text & NR
            Case 2, 4
                Report &= "   " & Text & NR
            Case 3
                Report &= "   !!! " & Text & NR
        End Select
        ' Every level, -1 included, reaches the status label through SetText, so Inform can be
        ' called from a worker thread.
        SetText(lblInfo, Text)
    End Sub
    Private Sub SetText(ByVal TextControl As Control, ByVal Text As String)
        ' InvokeRequired is True off the UI thread. Invoke then blocks the caller and runs SetText
        ' again on the UI thread, where the Else branch sets the text.
        If TextControl.InvokeRequired Then
            TextControl.Invoke(New SetTextCallback(AddressOf SetText), TextControl, Text)
        Else
            TextControl.Text = Text
        End If
    End Sub
    ''' <summary>
    ''' "val" sets the value, "max" the maximum and "+" moves the bar on by Hodnota.
    ''' </summary>
    Public Sub Progress(ByVal Vlastnost As String, ByVal Hodnota As Integer)
        ' Exit Sub stops the worker-thread call after the marshalled call has done the work, so
        ' the Select runs only once, on the UI thread.
        If pbr.InvokeRequired Then
            pbr.Invoke(New pbrCallback(AddressOf Progress), Vlastnost, Hodnota)
            Exit Sub
        End If
        Select Case Vlastnost
            ' ProgressBar.Value throws outside Minimum..Maximum while Increment clamps, so callers
            ' must set "max" before a "val" above the old maximum.
            Case "val" : pbr.Value = Hodnota
            Case "max" : pbr.Maximum = Hodnota
            Case "+" : pbr.Increment(Hodnota)
        End Select
    End Sub
    Public Sub ListViewAdd(ByVal lvw As ListView, ByVal Item As ListViewItem)
        ' Same marshalling pattern as SetText: the item is added only on the thread that owns the
        ' list view.
        If lvw.InvokeRequired Then
            lvw.Invoke(New ListViewAddCallback(AddressOf ListViewAdd), lvw, Item)
        Else
            lvw.Items.Add(Item)
        End If
    End Sub

    ''' <summary>
    ''' The current row of a grid bound to the table; an empty table gives a new detached row whose
    ''' fields are all DBNull.
    ''' </summary>
    Private Function getCurrentRow(ByVal Table As DataTable) As DataRow
        ' BindingContext(Table) returns the currency manager keyed by the table itself, whose
        ' Position is -1 when the list has no rows.
        With Me.BindingContext(Table)
            If .Position < 0 Then Return Table.NewRow()
            Return CType(.Current, DataRowView).Row
        End With
    End Function
    Private Function getCurrAlbumRow(ByVal TableName As String) As DataRow
        ' Uses the manager keyed by DsEncyklopedie plus the table name, which differs from the one
        ' getCurrentRow uses. It has no Position check, so .Current needs at least one row in the
        ' list.
        Return CType(Me.BindingContext(DsEncyklopedie, TableName).Current, DataRowView).Row
    End Function
    ''' <summary>
    ''' Counts the rows, deleted ones aside, whose Column1 holds Value1 and, unless Column2 is empty,
    ''' whose Column2 holds Value2. Text is compared by the table's own case rule.
    ''' </summary>
    Private Function getNumRows(ByVal Table As DataTable, ByVal Column1 As String, ByVal Value1 As Object, ByVal Column2 As String, ByVal Value2 As Object) As Integer
        ' The implicit return value starts at 0, so no match gives 0. checkBiography counts each
        ' title against all rows, the row itself included, so only a count above 1 means a
        ' duplicate. DBNull converts to "" before the comparison.
        For Each row As DataRow In Table.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            If String.Compare(row(Column1).ToString, Value1.ToString, Not Table.CaseSensitive) <> 0 Then Continue For
            If Column2 <> "" AndAlso String.Compare(row(Column2).ToString, Value2.ToString, Not Table.CaseSensitive) <> 0 Then Continue For
            getNumRows += 1
        Next
    End Function
    Private Sub listPosition(ByVal Grid As DataGrid, ByVal Table As DataTable, ByVal Posun As Integer)
        ' The currency manager clamps Position to the list's bounds, so moving past the first or
        ' last row stays there. Focus goes back to the grid so the wheel keeps driving it.
        Me.BindingContext(Table).Position += Posun
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Pictures are stored in the database as the bytes of an image file; DBNull gives Nothing.
    ''' </summary>
    Private Function ItemToImage(ByVal Item As Object) As Image
        ' The MemoryStream is left open, as an Image read from a stream needs that stream for its
        ' whole life.
        If IsDBNull(Item) OrElse IsNothing(Item) Then Return Nothing
        Return Image.FromStream(New MemoryStream(CType(Item, Byte())))
    End Function
    Private Function FileToByte(ByVal FullName As String) As Byte()
        Return File.ReadAllBytes(FullName)
    End Function
    Private Function PicToByte(ByVal Pic As PictureBox) As Byte()
        Dim ms As New MemoryStream
        ' Whatever format the picture came from, it is stored again as PNG bytes. A picture must
        ' be loaded in the box.
        Pic.Image.Save(ms, Imaging.ImageFormat.Png)
        Return ms.ToArray
    End Function
    ''' <summary>
    ''' Asks for a picture file; Cancel gives "".
    ''' </summary>
    Private Function OpenPictureBox() As String
        Dim ofd As New OpenFileDialog
        ' Throughout this code, bLge True picks the Czech text and False the English one.
        ofd.Title = If(bLge, "Vložit obrázek", "Insert picture")
        ofd.Filter = If(bLge, "obrázky", "pictures") & "|*.jpg;*.jpeg;*.gif;*.png;*.bmp"
        ofd.CheckFileExists = True
        If ofd.ShowDialog(Me) = DialogResult.OK Then Return ofd.FileName
        Return ""
    End Function

    ''' <summary>
    ''' Prints through the PrintPage method of the kind, from its first line: pLine "(SP)" and
    ''' Pages 0 start a job.
    ''' </summary>
    Private Sub Tisk(ByVal Kind As String)
        Dim PrintPage As PrintPageEventHandler = Nothing
        Select Case Kind
            Case "FindAlbum" : PrintPage = AddressOf PrintDocument_PrintPageFindAlbum
            Case "Album" : PrintPage = AddressOf PrintDocument_PrintPageAlbum
            Case "FindLyric" : PrintPage = AddressOf PrintDocument_PrintPageFindLyric
            Case "Lyric" : PrintPage = AddressOf PrintDocument_PrintPageLyric
            Case "Band" : PrintPage = AddressOf PrintDocument_PrintPageBand
            Case "Bio" : PrintPage = AddressOf PrintDocument_PrintPageBio
        End Select
        ' The handler is attached only for this job and removed after the dialog, also on Cancel.
        ' This way one PrintDocument serves every kind without handlers piling up, and Print runs
        ' synchronously before the removal.
        AddHandler PrintDocument.PrintPage, PrintPage
        ' Pages counts pages already begun, and pLine "(SP)" tells the PrintPage method to start
        ' from the first row or line.
        Pages = 0
        pLine = "(SP)"
        pd.Document = PrintDocument
        ' From/To reaches the page-range code of the PrintPage methods.
        pd.AllowSomePages = True
        If pd.ShowDialog(Me) = DialogResult.OK Then
            Try
                PrintDocument.Print()
            Catch ex As Exception
                ' Any printing error is shown in a message box with the exception source as the
                ' caption, and the handler is still removed afterwards.
                MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
            End Try
        End If
        RemoveHandler PrintDocument.PrintPage, PrintPage
    End Sub

    ''' <summary>
    ''' A web address or a mail address; RunLink adds the missing "http://" or "mailto:".
    ''' </summary>
    Private Function isHyperLink(ByVal Text As String) As Boolean
        Dim s As String = LCase(Trim(Text))
        Return s.StartsWith("http") Or s.StartsWith("www") Or s.StartsWith("mailto") Or s.Contains("@")
    End Function
    ''' <summary>
    ''' Asks for the text, memFind keeping the last one, and selects its next occurrence after the
    ''' selection.
    ''' </summary>
    Private Sub FindText(ByVal Box As TextBox)
        ' The last search text is offered as the default. Cancel or an empty entry returns "",
        ' which ends the search.
        memFind = InputBox(If(bLge, "Vložte hledaný text:", "Enter text to find:"), If(bLge, "Najít", "Find"), memFind)
        If memFind = "" Then Exit Sub
        ' InStr is 1-based, and the search starts at the first character after the selection. For
        ' example, a selection at 0-based 10 with length 4 starts the search at 1-based 15, that
        ' is 0-based 14. The compare ignores case and does not wrap around to the start.
        Dim n As Integer = InStr(Box.SelectionStart + Box.SelectionLength + 1, Box.Text, memFind, CompareMethod.Text)
        If n = 0 Then
            Inform(If(bLge, "Text nenalezen: ", "Text not found: ") & memFind, -1)
        Else
            Box.Focus()
            ' The 1-based match position minus 1 gives the 0-based selection start. The box gets
            ' focus first so the selection and caret scroll into view.
            Box.SelectionStart = n - 1
            Box.SelectionLength = Len(memFind)
            Box.ScrollToCaret()
            Inform(If(bLge, "Text nalezen: ", "Text found: ") & memFind, -1)
        End If
    End Sub

#End Region

#Region "Members"

    ''' <summary>
    ''' Tag "1" marks the name as invalid and "0" as valid, and onButtons follows the same state. A
    ''' disabled box is not checked.
    ''' </summary>
    Private Sub txtMember_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMember.Validating
        Dim num As Integer
        If Not txtMember.Enabled Then Exit Sub
        If txtMember.Text = "" Then
            EPD.SetError(txtMember, If(bLge, "Vložte jméno nového člena.", "Enter name of new member."))
            txtMember.Focus()
            txtMember.Tag = "1"
            onButtons(False)
            Exit Sub
        End If
        ' The names are compared case-insensitively through LCase. One match is allowed, so two
        ' rows named "Joe" and "joe" give num 2 and are rejected.
        For Each dr As dsAlbum.MembersRow In DsEncyklopedie.Members
            If LCase(dr.Member) = LCase(txtMember.Text) Then num += 1
        Next
        If num > 1 Then
            EPD.SetError(txtMember, If(bLge, "Toto jméno již existuje.", "This name already exists."))
            txtMember.Focus()
            txtMember.Tag = "1"
            onButtons(False)
            Exit Sub
        End If
        EPD.SetError(txtMember, "")
        txtMember.Tag = "0"
        onButtons(True)
    End Sub
    Private Sub txtMember_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMember.Validated
        ' The grid is refreshed so it shows the committed name.
        If txtMember.Text <> "" Then dgMembers.Refresh()
    End Sub

    Private Sub cmdPrintM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintM.Click
        ' The pending edit of the current member is committed first, so the printout reads what
        ' the grid shows.
        getCurrentRow(DsEncyklopedie.Members).EndEdit()
        Tisk("Band")
    End Sub
    ' Print Band - Members
    Private Sub PrintDocument_PrintPageBand(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim f As New Font("Tahoma", 24, FontStyle.Bold)
        Dim fBold As New Font("Tahoma", 11, FontStyle.Bold Or FontStyle.Underline)
        Dim fSmall As New Font("Tahoma", 7, FontStyle.Bold)
        Dim fLower As New Font("Tahoma", 10, FontStyle.Regular)
        Dim fIn As New Font("Tahoma", 11, FontStyle.Bold)
        Dim pl As Boolean
        Dim a As Integer = 0
        Dim gX As Integer = 30
        Dim sLine As String
        Dim sList As ArrayList
        Dim drr As dsAlbum.MembersRow
        Dim n As Integer
        Pages += 1
        ' For a page range, the first call skips five members per page to find where FromPage
        ' starts. For example, with FromPage 2, the sixth member finds a at 1000, Pages becomes 2
        ' and pLine is set to that member's name.
        If PrintDocument.PrinterSettings.PrintRange = PrintRange.SomePages And pLine = "(SP)" Then
            For Each drr In DsEncyklopedie.Members
                If drr.RowState = DataRowState.Deleted Then Continue For
                If a = 1000 Then
                    Pages += 1
                    a = 0
                End If
                If Pages >= PrintDocument.PrinterSettings.FromPage Then
                    a = 0
                    pLine = drr.Member
                    Exit For
                Else
                    a += 200
                End If
            Next
        End If
        a = -10
        With e.Graphics
            .DrawImage(My.Resources.Main, New Rectangle(50 + gX, 55, 70, 70))
            .DrawString(OD.Title, f, Brushes.Black, 120 + gX, 60)
            .DrawString("Music Encyklopedia", fBold, Brushes.Black, 125 + gX, 100)
            .DrawString(If(bLge, "Verze.", "Version.") & OD.Build, fSmall, Brushes.Black, 600 + gX, 100)
            .DrawString(Today.ToShortDateString, fSmall, Brushes.Black, 600 + gX, 110)
            For Each dr As dsAlbum.MembersRow In DsEncyklopedie.Members
                Select Case dr.RowState
                    Case DataRowState.Deleted
                    Case Else
                        ' "(SP)" prints from the first member. Otherwise printing starts at the
                        ' member whose name pLine holds, and pl stays True for the rest of the
                        ' page.
                        If pLine = dr.Member Or pLine = "(SP)" Then pl = True
                        If pl Then
                            ' At a break the page number is drawn and pLine is set to the next
                            ' member. HasMorePages then asks for another call, unless ToPage is
                            ' reached, which ends the job.
                            If a = 990 Then
                                .DrawString(Pages, fIn, Brushes.Black, 750, 1100)
                                pLine = dr.Member
                                If PrintDocument.PrinterSettings.PrintRange = PrintRange.SomePages Then
                                    If Pages >= PrintDocument.PrinterSettings.ToPage Then Exit Sub
                                End If
                                e.HasMorePages = True
                                Exit Sub
                            End If
                            .DrawString(dr.Member, fLower, Brushes.Black, 50 + gX, 150 + a)
                            .DrawLine(New Pen(Brushes.Black, 2), 50 + gX, 168 + a, 660 + gX, 168 + a)
                            .DrawString(IIf(dr.Ex, If(bLge, "    Člen", "    Member"), If(bLge, "Bývalý člen", "exMember")), fSmall, Brushes.Black, 604 + gX, 155 + a)
                            .DrawString(If(bLge, "Narozen(a)", "Birth"), fSmall, Brushes.Black, 50 + gX, 175 + a)
                            .DrawString(dr.Birth.ToShortDateString, fLower, Brushes.Black, 50 + gX, 185 + a)
                            .DrawString(If(bLge, "Věk", "Age"), fSmall, Brushes.Black, 150 + gX, 175 + a)
                            ' Age is the year difference, less 1 when this year's birthday is
                            ' still to come. For example, someone born in June, printed in March
                            ' 24 years later, gets 24 - 1 = 23.
                            .DrawString(Today.Year - dr.Birth.Year - If(dr.Birth.AddYears(Today.Year - dr.Birth.Year) > Today, 1, 0), fLower, Brushes.Black, 150 + gX, 185 + a)
                            .DrawString(If(bLge, "Stav", "Status"), fSmall, Brushes.Black, 200 + gX, 175 + a)
                            .DrawString(dr.Status, fLower, Brushes.Black, 200 + gX, 185 + a)
                            .DrawString(lblFrom.Text, fSmall, Brushes.Black, 300 + gX, 175 + a)
                            .DrawString(dr.ComeFrom, fLower, Brushes.Black, 300 + gX, 185 + a)
                            .DrawString(If(bLge, "Nástroje", "Instruments"), fSmall, Brushes.Black, 50 + gX, 210 + a)
                            .DrawString(dr.Instrument1, fLower, Brushes.Black, 50 + gX, 220 + a)
                            .DrawString(dr.Instrument2, fLower, Brushes.Black, 50 + gX, 235 + a)
                            .DrawString(If(bLge, "Více", "More"), fSmall, Brushes.Black, 50 + gX, 260 + a)
                            ' The details are flattened by oneLine and split by ShortLines with
                            ' 65. Each resulting line is drawn 15 units below the one before it.
                            sLine = oneLine(dr.Details)
                            sList = New ArrayList(ShortLines(sLine, 65))
                            n = 0
                            For Each sLine In sList
                                .DrawString(sLine, fLower, Brushes.Black, 50 + gX, 270 + n + a)
                                n += 15
                            Next
                            ' The portrait bytes are decoded by ItemToImage and drawn into a 150
                            ' by 150 box at the right of the block.
                            If Not dr.IsportraitNull Then .DrawImage(ItemToImage(dr.portrait), New Rectangle(510 + gX, 170 + a, 150, 150))
                            .DrawLine(New Pen(Brushes.Black, 2), 50 + gX, 322 + a, 660 + gX, 322 + a)

                            a += 200
                        End If
                End Select
            Next
            ' Only a job of more than one page gets a number on its last page.
            If Pages > 1 Then .DrawString(Pages, fIn, Brushes.Black, 750, 1100)
        End With
    End Sub
    Private Sub ResizeBand()
        ' The grid and the group box are placed relative to the tab page centre each time the page
        ' is resized.
        dgMembers.Left = CInt(tbpBand.Width / 2) - 294
        dgMembers.Top = CInt(tbpBand.Height / 2) - CInt(dgMembers.Height / 2)
        gbxMember.Left = CInt(tbpBand.Width / 2) - 100
        gbxMember.Top = CInt(tbpBand.Height / 2) - (CInt(gbxMember.Height / 2))
    End Sub

#End Region

#Region "Bio"

    Private Sub cmdFindBio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindBio.Click
        FindText(txtBio)
    End Sub
    Private Sub gbxBio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbxBio.TextChanged
        ' The caption holds the article's last line, as set by showAuthor. A link-looking caption
        ' gets underlined, and that underline is the flag gbxBio_MouseDown checks.
        If isHyperLink(gbxBio.Text) Then
            gbxBio.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Underline)
            gbxBio.Cursor = Cursors.Hand
            panBio.Cursor = Cursors.Default
        Else
            gbxBio.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            gbxBio.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub gbxBio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbxBio.MouseDown
        If Not gbxBio.Font.Underline Then Exit Sub
        ' Only a left click on an underlined caption passes the caption text to Process.Start.
        If e.Button = MouseButtons.Left Then Process.Start(gbxBio.Text)
    End Sub
    Private Sub dgBio_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgBio.MouseWheel
        ' A wheel turn down (negative Delta) moves one article forward, and a turn up moves one
        ' back.
        listPosition(dgBio, DsEncyklopedie.Biography, IIf(e.Delta < 0, 1, -1))
    End Sub
    Private Sub txtBio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBio.KeyDown
        ' Only the exact Ctrl+A combination matches; Ctrl+Shift+A, for example, does not.
        If e.KeyData = (Keys.Control Or Keys.A) Then
            txtBio.SelectionStart = 0
            txtBio.SelectionLength = txtBio.TextLength
        End If
    End Sub
    Private Sub dgBio_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgBio.CurrentCellChanged
        ' showAuthor reads txtBio, which follows the grid's current row through the binding added
        ' in loadBio.
        showAuthor()
        onBioControls()
    End Sub
    Private Sub showAuthor()
        ' The text after the last line feed becomes the caption. For example, "Text" + CR LF + "By
        ' X" gives "By X", with no stray CR. Without a line feed, the previous caption stays.
        Dim n As Integer = txtBio.Text.LastIndexOf(ControlChars.Lf)
        If n = -1 Then Exit Sub
        gbxBio.Text = txtBio.Text.Substring(n + 1, (txtBio.Text.Length - n - 1))
    End Sub
    Private Sub loadBio()
        ' A snapshot of the row count, which checkBiography compares with the count at save time.
        memCountBio = DsEncyklopedie.Biography.Count
        ' The binding is added only once, because a second binding for the same property throws.
        If txtBio.DataBindings.Count = 0 Then txtBio.DataBindings.Add("text", DsEncyklopedie.Biography, "Bio")
        onBioControls()
    End Sub
    Private Sub showBio()
        dgBio.DataSource = DsEncyklopedie.Biography
        showAuthor()
        dgtbcBio.Width = 70
        Inform(If(bLge, "...pište do posledního řádku", "...enter to last row to add"), -1)
    End Sub
    Private Sub onBioControls()
        ' DataTable Count includes rows marked Deleted until their changes are accepted.
        Dim blnE As Boolean = If(DsEncyklopedie.Biography.Count = 0, False, True)
        cmdFindBio.Enabled = blnE
        cmdPrintBio.Enabled = blnE
        cmdRemoveBio.Enabled = blnE
    End Sub
    Private Sub cmdPrintBio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintBio.Click
        Tisk("Bio")
    End Sub
    ''' <summary>
    ''' The article is split by ShortLines with 120. Lines are 15 units apart and the page breaks
    ''' when a reaches 915, so each page holds 61 lines. pLine holds the index of the next line as
    ''' text.
    ''' </summary>
    Private Sub PrintDocument_PrintPageBio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim f As New Font("Tahoma", 24, FontStyle.Bold)
        Dim fBold As New Font("Tahoma", 11, FontStyle.Bold Or FontStyle.Underline)
        Dim fIn As New Font("Tahoma", 9, FontStyle.Bold)
        Dim fSmall As New Font("Tahoma", 7, FontStyle.Bold)
        Dim fLower As New Font("Tahoma", 9, FontStyle.Regular)
        Dim rFont As Font
        Dim l As Integer = 50
        Dim i As Integer
        Dim PrintText As Boolean
        Dim r As Integer = 750
        Dim t As Integer = 155
        Dim sList As New ArrayList(ShortLines(txtBio.Text, 120))

        a = 0
        Pages += 1
        If PrintDocument.PrinterSettings.PrintRange = PrintRange.SomePages And pLine = "(SP)" Then
            ' A FromPage below 1 is treated as 1. For example, FromPage 3 starts at line index (3
            ' - 1) * 61 = 122 and sets Pages to 3.
            Dim p As Integer = If(PrintDocument.PrinterSettings.FromPage < 1, 1, PrintDocument.PrinterSettings.FromPage)
            pLine = ((p - 1) * 61)
            Pages = p
        End If
        With e.Graphics
            .DrawImage(My.Resources.Main, New Rectangle(55, 55, 70, 70))
            .DrawString(OD.Title, f, Brushes.Black, 120, 60)
            .DrawString("Music Encyklopedia", fBold, Brushes.Black, 125, 100)
            .DrawString(If(bLge, "Verze.", "Version.") & OD.Build, fSmall, Brushes.Black, 690, 100)
            .DrawString(Today.ToShortDateString, fSmall, Brushes.Black, 690, 110)
            .DrawLine(New Pen(Brushes.Black, 2), l, 160, r, 160)
            .DrawString(gbxBio.Text, fSmall, Brushes.Black, l, 145)
            For i = 0 To sList.Count - 1
                If pLine = CStr(i) Or pLine = "(SP)" Then PrintText = True
                If PrintText Then
                    a += 15
                    ' Only the very first line of a job that started at "(SP)" is printed bold as
                    ' a heading. A page range never gets the bold heading.
                    rFont = If(a = 15 And pLine = "(SP)", fIn, fLower)
                    .DrawString(sList(i), rFont, Brushes.Black, l, t + a)
                    If a = 915 Then
                        .DrawString(Pages, fIn, Brushes.Black, 750, 1100)
                        ' Line i is already drawn, so the next page starts at i + 1. The job stops
                        ' when ToPage is reached.
                        pLine = (i + 1)
                        If PrintDocument.PrinterSettings.PrintRange = PrintRange.SomePages Then
                            If Pages >= PrintDocument.PrinterSettings.ToPage Then Exit Sub
                        End If
                        e.HasMorePages = True
                        Exit Sub
                    End If
                End If
            Next
            If Pages > 1 Then .DrawString(Pages, fIn, Brushes.Black, 750, 1100)

        End With

    End Sub

    Private Sub cmdRemoveBio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveBio.Click
        RemoveBiography()
    End Sub
    Private Sub dgBio_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgBio.MouseUp
        If e.Button = MouseButtons.Right Then RemoveBiography()
    End Sub
    Private Sub RemoveBiography()
        ' Delete marks an accepted row as Deleted and removes a newly added row outright. A right
        ' click on the grid also lands here, with no confirmation.
        getCurrentRow(DsEncyklopedie.Biography).Delete()
        onBioControls()
        Inform(If(bLge, "Článek odstraněn.", "Article was removed."), -1)
    End Sub

    Private Sub ResizeBio()
        ' After a 35-unit margin, the width is split 20/80. For example, a width of 535 gives
        ' nWidth 500, a grid 100 wide and a group box at left 115 that is 400 wide.
        dgBio.Height = tbpBio.Height - 18
        Dim nWidth As Integer = tbpBio.Width - 35
        dgBio.Width = CInt(nWidth * 0.2)
        gbxBio.Left = CInt(nWidth * 0.2) + 15
        gbxBio.Height = tbpBio.Height - 16
        gbxBio.Width = CInt(nWidth * 0.8)
        txtBio.Height = gbxBio.Height - 50
        txtBio.Width = gbxBio.Width - 16
        panBio.Top = gbxBio.Height - 24
        dgtbcBio.Width = dgBio.Width - 20
    End Sub

    Private Function checkBiography() As Boolean
        ' An empty table counts as valid.
        If DsEncyklopedie.Biography.Count = 0 Then Return True
        Dim rError As Boolean
        Dim row As dsAlbum.BiographyRow
        For Each row In DsEncyklopedie.Biography
            ' Old errors are cleared and pending edits committed before checking. A null title
            ' becomes "" so that the comparisons and getNumRows work on it.
            row.SetColumnError("Title", "")
            row.EndEdit()
            If row.IsTitleNull Then row.Title = ""
            If row.Title = "" Then
                row.SetColumnError("Title", If(bLge, "Vložte název článku.", "Enter title of article."))
                rError = True
            Else
                ' Every row sharing a title gets the error, so both duplicates are marked in the
                ' grid.
                If getNumRows(DsEncyklopedie.Biography, "Title", row.Title, "", "") > 1 Then
                    row.SetColumnError("Title", If(bLge, "Název již existuje.", "Title already exists."))
                    rError = True
                End If
            End If
        Next
        If rError Then
            Inform(If(bLge, "Nastala chyba.", "Error happened."), -1)
            Return False
        Else
            ' Adjusted is set only when the row count grew since loadBio.
            If memCountBio < DsEncyklopedie.Biography.Count Then OD.Adjusted = True
            Return True
        End If
    End Function
#End Region

#Region "Other stuff"

    Private Sub llbLingua_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbLingua.LinkClicked
        With New frmLingua
            .ShowDialog(Me)
        End With
        ' After the language dialog closes, changeLge reapplies the texts.
        changeLge()
    End Sub
    Private Sub llbMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbMail.LinkClicked, _
    llbVb.LinkClicked
        ' Both links share this handler, and each label's text goes straight to Process.Start.
        With CType(sender, LinkLabel)
            .LinkVisited = True
            Process.Start(.Text)
        End With
    End Sub
    Private Sub lblLic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLic.Click
        Dim fBytes As Byte()
        ' The resource name is built from the language code, "LicenseCZ.txt" or "LicenseEN.txt"
        ' under the root namespace. It must match an embedded resource, or no stream comes back.
        Dim Lic As String = CStr(IIf(bLge, "CZ", "EN"))
        Dim file As Stream = [Assembly].GetExecutingAssembly. _
        GetManifestResourceStream("Music_Encyclopedia.License" & Lic & ".txt")
        Dim binary As New System.IO.BinaryReader(file)
        ' The whole resource is read in one call, with its Long length converted to Integer,
        ' before the streams are closed.
        fBytes = binary.ReadBytes(file.Length)
        binary.Close()
        file.Close()
        With New frmReport
            .Icon = Me.Icon
            .ScrollToEnd = False
            .SetText = "License"
            .ReportList = BytesToString(fBytes)
            .ShowDialog(Me)
        End With
    End Sub

#End Region

#Region "About"
    Private Sub showAbout()
        Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo([Assembly].GetExecutingAssembly.Location)
        ' The version is shown as major.minor.build, taken from the file version of the running
        ' assembly; the revision part is left out.
        lblApp.Text = fvi.ProductName & If(bLge, "  Verze ", "  Version ") & fvi.FileMajorPart & "." & fvi.FileMinorPart & "." & fvi.FileBuildPart
        lblCop.Text = fvi.LegalCopyright
        fvi = Nothing
        Inform("..." & If(bLge, "navštivte moje stránky", "visit my webpage") & " www.maker.example", -1)
    End Sub
    Private Sub ResizeAbout()
        gbxAbout.Left = CInt(tbpAbout.Width / 2) - CInt(gbxAbout.Width / 2)
        gbxAbout.Top = CInt(tbpAbout.Height / 2) - CInt(gbxAbout.Height / 2) - 15
    End Sub

#End Region

#Region "ZJS communication"
    Private Sub timZJS_Create()
        ' A Forms timer ticks on the UI thread, so Tick can call Me.Close directly.
        timZJS = New System.Windows.Forms.Timer()
        timZJS.Interval = 1000
        AddHandler timZJS.Tick, AddressOf timZJS_Tick
        ' The channel is opened before the timer starts, so the first tick can already read it.
        ZJShareMem.Open("ZJS")
        timZJS.Enabled = True
    End Sub
    Private Sub timZJS_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' After any error in a shared-memory call, zjsSMok turns False and later ticks return at
        ' once.
        If Not zjsSMok Then Exit Sub
        Try
            If ZJShareMem.DataExists Then
                ' Only this exact message closes the form.
                If ZJShareMem.Peek = "ZJS:Encyclopedia:EXIT" Then Me.Close()
            End If
        Catch
            zjsSMok = False
        End Try
    End Sub


#End Region

End Class
