' Lets the user tick which album fields to print, then prints those fields for every serial number
' in SerNumList, in list order, spread over as many pages as needed. cmdPrint_Click requires at
' least one ticked box, resets the page counter and the resume marker, and starts the print, which
' then raises PrintDocument_PrintPage once per page. Page calls share state: Pages numbers the
' pages, Line holds the serial number where the next page resumes, and modMain.y holds the
' vertical offset on the current page. The load handler binds two DataViews to the song and owner
' tables, and each album filters them for its own rows. ShortLines wraps text both to count an
' album's lines in advance and to draw them, so both uses get the same line count.
Imports Music_Encyclopedia.dsAlbum
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument
Imports System.Drawing.Printing.PaperSize
Imports System.Drawing.Graphics

Public Class frmPrint

#Region "vlastnosti"
    ''' <summary>
    ''' Serial numbers of the albums to print; each is looked up with FindBySerNum on every page
    ''' call, and the list order is the print order.
    ''' </summary>
    Private arrSerNum As New ArrayList
    Public Property SerNumList() As ArrayList
        Get
            Return arrSerNum
        End Get
        Set(ByVal Value As ArrayList)
            arrSerNum = Value
        End Set
    End Property
    ''' <summary>
    ''' Text printed once below the last album, which happens only on the final page.
    ''' </summary>
    Private FindKey As String
    Public Property FindKeyText() As String
        Get
            Return FindKey
        End Get
        Set(ByVal Value As String)
            FindKey = Value
        End Set
    End Property

#End Region

#Region "proměnné"
    Private Conn As OleDbConnection = New OleDbConnection
    ''' <summary>
    ''' Page counter; reset to 0 before each print run and raised by 1 at the start of every
    ''' PrintPage call.
    ''' </summary>
    Private Pages As Integer
    Private FirstPrint As Integer
    ''' <summary>
    ''' Serial number of the album that did not fit on the previous page; an empty string means
    ''' printing starts from the first album in the list.
    ''' </summary>
    Private Line As String
    ''' <summary>
    ''' Both views are bound and sorted in the load handler, then refiltered for each album in
    ''' PrintPage.
    ''' </summary>
    Private dvSkladby As DataView = New DataView
    Private dvOwners As DataView = New DataView
#End Region

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Becomes True if any control tagged "chk" in the group box is ticked; printing an empty
        ' selection is refused.
        Dim exi As Boolean
        Dim con As Control
        For Each con In GroupBox1.Controls
            If CStr(con.Tag) = "chk" Then
                If CType(con, CheckBox).Checked Then exi = True
            End If
        Next
        If exi = False Then
            MsgBox(If(modMain.bLge, "Prosím označte alespoň jednu položku k tisku.", "Please mark at least one item for print."), MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If
        ' Without this reset, a second print run would continue the old page numbers and skip
        ' albums up to the last resume marker.
        Pages = 0
        Line = ""
        pd.Document = PrintDocument
        ' Prints only when the dialog returns OK; any exception thrown while printing is shown in
        ' a message box instead of propagating.
        If pd.ShowDialog = DialogResult.OK Then
            Try
                PrintDocument.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
            End Try
        End If
    End Sub

    Private Sub cmdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        Dim [set] As Boolean
        Dim con As Control
        ' The current caption decides the action, so the button alternates between ticking and
        ' clearing every tagged box; if the caption matches neither language's text, [set] stays
        ' False and every box is cleared.
        Select Case cmdAll.Text
            Case If(modMain.bLge, "vše", "all")
                Me.cmdAll.Text = If(modMain.bLge, "nic", "none")
                [set] = True
            Case If(modMain.bLge, "nic", "none")
                Me.cmdAll.Text = If(modMain.bLge, "vše", "all")
                [set] = False
        End Select
        For Each con In GroupBox1.Controls
            If CStr(con.Tag) = "chk" Then
                CType(con, CheckBox).Checked = [set]
            End If
        Next

    End Sub
    Private Sub frmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = If(modMain.bLge, "Položky tisku alba", "Print items of album")
        Me.cmdAll.Text = If(modMain.bLge, "vše", "all")
        Me.cmdPrint.Text = If(modMain.bLge, "Tisk", "Print")
        Me.chkSerNum.Text = If(modMain.bLge, "Číslo disku", "Disk num.")
        Me.chkCheck.Text = If(modMain.bLge, "Ověřeno", "Tried")
        Me.chkGenre.Text = If(modMain.bLge, "Žánr", "Genre")
        Me.chkKind.Text = If(modMain.bLge, "Druh", "Kind")
        Me.chkAlbum.Text = If(modMain.bLge, "Název", "Title")
        Me.chkYear.Text = If(modMain.bLge, "Rok", "Year")
        Me.chkLabel.Text = If(modMain.bLge, "Značka", "Label")
        Me.chkRecord.Text = If(modMain.bLge, "Nahrál a mixoval", "Record && Mix")
        Me.chkProducent.Text = If(modMain.bLge, "Producent", "Producer")
        Me.chkCover.Text = If(modMain.bLge, "Autor bukletu", "Cover maker")
        Me.chkDetail.Text = If(modMain.bLge, "Zajímavosti", "Features")
        Me.chkPic.Text = If(modMain.bLge, "Obrázek bukletu", "Picture of cover")
        Me.chkSongs.Text = If(modMain.bLge, "Skladby", "Songs")
        Me.chkDetails.Text = If(modMain.bLge, "Poznámky", "Details")
        Me.chkMinutes.Text = If(modMain.bLge, "Délku", "Minutes")
        Me.chkOwners.Text = If(modMain.bLge, "Vlastníci", "Owners")
        Me.chkContacts.Text = If(modMain.bLge, "Kontakty", "Contacts")

        ' Songs are ordered by Num and owners by Owner name, so each album's list prints in that
        ' order.
        dvSkladby.Table = frmMain.DsEncyklopedie.Skladby
        dvSkladby.Sort = "Num"
        dvOwners.Table = frmMain.DsEncyklopedie.Owners
        dvOwners.Sort = "Owner"

        Me.BackColor = modMain.SelCol.WindowColor
        modMain.getControl(CType(Me, Control), modMain.SelCol)
    End Sub


    ''' <summary>
    ''' The views are created by this form, so it disposes them when it closes.
    ''' </summary>
    Private Sub frmPrint_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        dvSkladby.Dispose()
        dvOwners.Dispose()
    End Sub
    Private Sub PrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        Dim fontTitle As Font = New Font("Tahoma", 24, FontStyle.Bold)
        Dim font11b As Font = New Font("Tahoma", 11, FontStyle.Bold)
        Dim font7 As Font = New Font("Tahoma", 7, FontStyle.Bold)
        Dim font10 As Font = New Font("Tahoma", 10, FontStyle.Regular)
        Dim font9 As Font = New Font("Tahoma", 9, FontStyle.Regular)
        Dim font10b As Font = New Font("Tahoma", 10, FontStyle.Bold)
        Dim exi As Boolean
        ' Line height in pixels; every printed line and the gap after each album advance y by this
        ' amount.
        Dim iyp As Integer = 20
        ' Albums are drawn at 150 + y, so resetting y starts each page just below the header rule
        ' at 120.
        modMain.y = 0
        Pages = Pages + 1
        With e.Graphics
            .DrawImage(My.Resources.Main, New Rectangle(55, 55, 70, 70))
            .DrawString(modMain.OD.Title, fontTitle, Brushes.Black, 120, 60)
            .DrawString("Music Encyklopedia", font11b, Brushes.Black, 125, 100)
            .DrawString(If(modMain.bLge, "Verze.", "Version.") & modMain.OD.Build, font7, Brushes.Black, 695, 90)
            .DrawString(Today.ToShortDateString, font7, Brushes.Black, 695, 100)
            .DrawLine(New Pen(Brushes.Black, 1), 125, 120, 748, 120)
            Dim sernum As String
            For Each sernum In arrSerNum
                ' Once exi is True it stays True for the rest of the loop, so every later album is
                ' printed too. For example, with the list A, B, C and Line = "B", the second page
                ' skips A and prints from B onwards.
                If Line = "" Then exi = True
                If Line = sernum Then exi = True
                If exi = True Then
                    Dim row As dsAlbum.AlbaRow = frmMain.DsEncyklopedie.Alba.FindBySerNum(sernum)
                    Dim cserNum As String = row.SerNum
                    Dim brr As New ArrayList
                    Dim arr As New ArrayList
                    Dim iSettedRows As Integer = 0
                    ' The picture needs both the ticked box and stored image data; when a picture
                    ' is printed, song and owner text wraps at 90 characters instead of 115.
                    Dim img As Boolean = chkPic.Checked And (Not row.IsobrazekNull)
                    Dim imgx As Integer = IIf(img, 90, 115)
                    ' iSettedRows predicts the lines this album needs, one for each header group
                    ' drawn below plus the wrapped lines; it must match the drawing blocks, or the
                    ' page-break test misjudges whether the album fits.
                    If chkSerNum.Checked Or chkCheck.Checked Or chkGenre.Checked Then iSettedRows = iSettedRows + 1

                    If chkKind.Checked Or chkAlbum.Checked Or chkYear.Checked Then iSettedRows = iSettedRows + 1

                    If chkLabel.Checked Or chkProducent.Checked Then iSettedRows = iSettedRows + 1

                    If chkCover.Checked Or chkRecord.Checked Then iSettedRows = iSettedRows + 1

                    ' Counted with the same 95-character wrap used when drawing; the "info:" label
                    ' shares the first detail line, so it adds no line.
                    If chkDetail.Checked Then iSettedRows = iSettedRows + ShortLines(row.Details, 95).Count
                    Dim cmp As Integer = 0
                    If chkSongs.Checked Or chkDetails.Checked Or chkMinutes.Checked Then
                        ' Each song adds a segment such as "A (3); " when only Songs and Minutes
                        ' are ticked, so two songs give "A (3); B (4); ", and the whole string is
                        ' then wrapped as one text.
                        dvSkladby.RowFilter = "SerNum = '" & fixApo(cserNum) & "'"
                        Dim st As String = ""
                        Dim i As Integer
                        For i = 0 To dvSkladby.Count - 1
                            If chkSongs.Checked Then st = st & CType(dvSkladby(i).Item("Song"), String) & " "
                            If chkDetails.Checked Then st = st & "- " & CType(dvSkladby(i).Item("Details"), String) & " "
                            If chkMinutes.Checked Then st = st & "(" & CType(dvSkladby(i).Item("Minutes"), String) & ")"
                            st = st & "; "
                        Next
                        ' If the boxes are ticked but the album has no songs, st is empty and
                        ' ShortLines returns one empty string, so a "songs:" label is still
                        ' printed with one blank line.
                        brr = ShortLines(st, imgx)
                        iSettedRows = iSettedRows + brr.Count
                    End If
                    If chkOwners.Checked Or chkContacts.Checked Then
                        dvOwners.RowFilter = "SerNum = '" & fixApo(cserNum) & "'"
                        Dim st As String = ""
                        Dim i As Integer
                        For i = 0 To dvOwners.Count - 1
                            ' Each owner adds "name - contact; " when both boxes are ticked; the
                            ' contact gets no trailing space before the semicolon.
                            If chkOwners.Checked Then st = st & CType(dvOwners(i).Item("Owner"), String) & " "
                            If chkContacts.Checked Then st = st & "- " & CType(dvOwners(i).Item("Contact"), String) & ""
                            st = st & "; "
                        Next
                        arr = ShortLines(st, imgx)
                        iSettedRows = iSettedRows + arr.Count
                    End If
                    ' Each printed line advances y by iyp (20), so y / iyp is the number of lines
                    ' already used on this page. With 48 lines at most, the deepest line starts
                    ' near 150 + 960 = 1110, level with the page number at 1100. For example, y =
                    ' 800 gives 40 used lines, and an album needing 9 more (49 > 48) moves to the
                    ' next page. The blank gap added after each album is not counted in
                    ' iSettedRows. An album that needs more than a whole page starts a page of its own
                    ' and runs past its foot.
                    If y > 0 And (y / iyp + iSettedRows) > 48 Then
                        ' The album that does not fit is not drawn here; the next call restarts
                        ' the loop and begins with it because Line now matches its serial number.
                        Line = sernum
                        .DrawString(CType(Pages, String), font10b, Brushes.Black, 750, 1100)

                        e.HasMorePages = True
                        Exit Sub
                    End If
                    ' The picture sits at the right of the album's first line and does not move y;
                    ' only the text lines take vertical space.
                    If img Then
                        Dim imgData As Byte() = row.obrazek
                        Dim ms As New System.IO.MemoryStream(imgData)
                        .DrawImage(System.Drawing.Image.FromStream(ms), New Rectangle(650, 150 + y, 100, 100))
                    End If
                    If chkSerNum.Checked = True Or chkCheck.Checked = True Or chkGenre.Checked = True Then
                        Dim s As String = ""
                        If chkSerNum.Checked Then s = s & If(modMain.bLge, "Číslo disku: ", "Disk number: ") & cserNum & " "
                        ' Tried is printed as lower-case text; Genre is printed in lower case as
                        ' well.
                        If chkCheck.Checked Then s = s & If(modMain.bLge, "Ověřeno: ", "Authentication: ") & LCase(row.Tried.ToString) & " "
                        If chkGenre.Checked Then s = s & If(modMain.bLge, "Žánr: ", "Genre: ") & LCase(row.Genre) & " "
                        .DrawString(s, font10, Brushes.Black, 50, 150 + y)
                        y = y + iyp
                    End If

                    If chkKind.Checked = True Or chkAlbum.Checked = True Or chkYear.Checked = True Then
                        Dim s As String = ""
                        If chkKind.Checked Then s = s & row.Kind & " "
                        If chkAlbum.Checked Then s = s & "album " & row.Album & " "
                        ' Released is read through the untyped indexer, and ToString turns a null
                        ' value into empty text.
                        If chkYear.Checked Then s = s & If(modMain.bLge, "vydáno ", "released ") & row("Released").ToString & " "
                        .DrawString(s, font10b, Brushes.Black, 50, 150 + y)
                        y = y + iyp
                    End If
                    If chkLabel.Checked = True Or chkProducent.Checked = True Then
                        Dim s As String = ""
                        If chkLabel.Checked Then s = s & If(modMain.bLge, "značka: ", "label: ") & row.Label & ";  "
                        If chkProducent.Checked Then s = s & If(modMain.bLge, "producent: ", "producer: ") & row.Producent
                        .DrawString(s, font9, Brushes.Black, 50, 150 + y)
                        y = y + iyp
                    End If
                    If chkCover.Checked = True Or chkRecord.Checked = True Then
                        Dim s As String = ""
                        If chkCover.Checked Then s = s & If(modMain.bLge, "buklet: ", "cover: ") & row.Cover & ";  "
                        If chkRecord.Checked Then s = s & If(modMain.bLge, "nahrál a mixoval: ", "record & mix: ") & row.RecordMix
                        .DrawString(s, font9, Brushes.Black, 50, 150 + y)
                        y = y + iyp
                    End If
                    If chkDetail.Checked Then
                        .DrawString("info:", font9, Brushes.Black, 50, 150 + y)
                        ' Detail lines are indented to x 90, so the first one sits beside the
                        ' "info:" label at x 50.
                        Dim arr2 As New ArrayList(ShortLines(row.Details, 95))
                        Dim s As String
                        For Each s In arr2
                            .DrawString(s, font9, Brushes.Black, 90, 150 + y)
                            y = y + iyp
                        Next
                    End If
                    ' brr and arr stay empty when none of their boxes is ticked, so no label is
                    ' printed for them.
                    If Not brr.Count = 0 Then
                        .DrawString(If(modMain.bLge, "skladby:", "songs:"), font9, Brushes.Black, 50, 150 + y)
                        Dim s As String
                        For Each s In brr
                            .DrawString(s, font9, Brushes.Black, 100, 150 + y)
                            y = y + iyp
                        Next
                    End If
                    If Not arr.Count = 0 Then
                        .DrawString(If(modMain.bLge, "vlastníci:", "owners:"), font9, Brushes.Black, 50, 150 + y)
                        Dim s As String
                        For Each s In arr
                            .DrawString(s, font9, Brushes.Black, 100, 150 + y)
                            y = y + iyp
                        Next
                    End If
                    ' Adds a blank line between albums; this gap is not counted in iSettedRows.
                    y = y + iyp
                End If
            Next
            ' This line is reached only when the loop finishes without a page break, that is, on
            ' the last page.
            .DrawString(FindKey, font10b, Brushes.Black, 50, 150 + y)
            ' A print that fits on one page carries no page number; earlier pages got theirs
            ' before breaking.
            If Pages > 1 Then
                .DrawString(CType(Pages, String), font10b, Brushes.Black, 750, 1100)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Splits Text on LF, then breaks each piece longer than Size at the last space in its first
    ''' Size - 1 characters. For example, with Size 10, "aaaa bbbb cccc" (14 characters) finds its
    ''' space at index 4, so Pos is 5; it keeps "aaaa " and continues with "bbbb cccc" (9
    ''' characters), which fits. A CR before an LF stays at the end of its piece.
    ''' </summary>
    Private Function ShortLines(ByVal Text As String, ByVal Size As Integer) As ArrayList
        Dim I As Integer
        Dim J As Integer
        Dim arr As New ArrayList(Split(Text, vbLf))
        While I < arr.Count
            Dim Curr As String = arr(I)
            J = I
            While Len(Curr) > Size
                Dim temp As String
                Dim Pos As Integer
                temp = Curr
                Pos = Strings.Left(temp, Size - 1).LastIndexOf(" ") + 1
                ' With no space in range, LastIndexOf returns -1 and Pos is 0; a space at index 0
                ' gives Pos 1. In both cases the piece is left over-long rather than cut.
                If Pos <= 1 Then Exit While
                Curr = Strings.Right(temp, Len(temp) - Pos)
                arr.Item(J) = Strings.Left(temp, Pos)
                J = J + 1
                arr.Insert(J, Curr)
            End While
            ' Skips past the pieces just inserted, so each continues from the next original line
            ' and no piece is wrapped twice.
            I = J + 1
        End While
        ShortLines = arr
    End Function


End Class
