' Holds the program's shared state along with general helpers. The shared state covers two
' database records, the colour themes and the theme in use. The helpers handle paths, command
' lines, text wrapping and escaping, byte conversion and key names. GetName and GetPath first pass
' a path through StringRemoveQuotationMarks and write the cleaned text back to the caller's
' variable, and both LaunchProcess and IsFolder rely on that. getControl walks a form's control
' tree and hands each child to ControlColors, which picks theme colours by the control's exact
' type and its Tag.
Imports System.IO

Module modMain

    ''' <summary>
    ''' vbNewLine, a carriage return followed by a line feed on Windows.
    ''' </summary>
    Public NR As String = vbNewLine
    Public CestaData As String
    Public CLdBase As String
    Public WinName As String
    Public SelCol As ColorTheme
    ''' <summary>
    ''' Three themes, indices 0 to 2.
    ''' </summary>
    Public Colors(2) As ColorTheme
    Public a As Integer
    Public dbver As Integer
    ''' <summary>
    ''' The print position below the page header that frmPrint moves down line by line.
    ''' </summary>
    Public y As Integer
    Public bLge As Boolean
    ''' <summary>
    ''' Describes one database. SD and OD below are two instances of it.
    ''' </summary>
    Structure SelectedDatabase
        Dim Title As String
        Dim Path As String
        Dim FullName As String
        Dim Version As Integer
        Dim Build As Integer
        Dim State As String
        Dim SerNum As String
        Dim Unlock As Boolean
        Dim Adjusted As Boolean
        Dim Heslo As String
    End Structure
    Public SD As SelectedDatabase
    Public OD As SelectedDatabase
    Structure ColorTheme
        Dim Title As String
        Dim FrameColor As Color
        Dim FontFrameColor As Color
        Dim WindowColor As Color
        Dim FontWindowColor As Color
        Dim BoxColor As Color
        Dim FontBoxColor As Color
        Dim ButtonColor As Color
        Dim FontButtonColor As Color
        Dim CellColor As Color
        Dim FontCellColor As Color
        Dim SelectionColor As Color
        Dim FontSelectionColor As Color
        Dim DisabledColor As Color
        Dim BackgroundColor As Color
    End Structure
    Public Function IsFile(ByVal Soubor As String) As Boolean
        ' An empty path returns the Boolean default, False. A malformed path that makes FileInfo
        ' throw also gives False.
        If Soubor = "" Then Exit Function
        Try
            Dim TestFile As New System.IO.FileInfo(Soubor)
            If Not TestFile.Exists Then Return False
        Catch
            Return False
        End Try
        Return True
    End Function
    Public Function IsFolder(ByVal Folder As String) As Boolean
        If Folder = "" Then Return False
        ' GetName takes Folder ByRef, so besides yielding the last part it strips quotes and
        ' switches from Folder itself before the checks below run.
        Select Case LCase(GetName(Folder))
            Case "system volume information", "documents and settings", _
                "recycler", "$recycle.bin", "recycled", "windows", "programdata", "msocache", "users"
                Return False
        End Select
        Try
            Dim TestFold As New System.IO.DirectoryInfo(Folder)
            If Not TestFold.Exists Then Return False
            ' A drive root is accepted before the attribute tests.
            If TestFold.Root.ToString = TestFold.FullName Then Return True
            ' The attributes are compared for equality, so only these exact combinations are
            ' refused. A hidden folder that also has, say, Archive set passes.
            If TestFold.Attributes = (IO.FileAttributes.Directory Or IO.FileAttributes.Hidden) Then Return False
            If TestFold.Attributes = (IO.FileAttributes.Directory Or IO.FileAttributes.Hidden Or IO.FileAttributes.ReadOnly) Then Return False
            If TestFold.Attributes = (IO.FileAttributes.Directory Or IO.FileAttributes.Hidden Or IO.FileAttributes.System) Then Return False
            ' Listing the *.txt files probes that the folder can be read. A denied folder throws
            ' and lands in the catch as False.
            Dim Files As IO.FileInfo() = TestFold.GetFiles("*.txt", IO.SearchOption.TopDirectoryOnly)
        Catch
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Returns False for an empty path and when the file is still there after the delete; a
    ''' failure shows as a message box when Info is True.
    ''' </summary>
    Public Function KillFile(ByVal FullNamePath As String, Optional ByVal Info As Boolean = True) As Boolean
        If FullNamePath = "" Then Exit Function
        Dim GetFile As System.IO.FileInfo = New System.IO.FileInfo(FullNamePath)
        Try
            If GetFile.Exists = True Then GetFile.Delete()

        Catch ex As Exception
            If Info = True Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.Source)
            End If
        Finally
            KillFile = Not IO.File.Exists(FullNamePath)
        End Try
    End Function
    Public Function GetArguments(ByVal FullName As String) As String
        Dim iNumb As Integer = FullName.IndexOf(""""c)
        Dim Args As String
        ' Drops everything up to and including the first quote, so the next quote found is the
        ' closing one.
        If Not iNumb = -1 Then FullName = FullName.Substring(iNumb + 1, FullName.Length - iNumb - 1)
        iNumb = FullName.IndexOf(""""c)
        ' Quoted form: "C:\a b\x.exe" /q leaves " /q" after the closing quote, and dropping its
        ' first character gives /q.
        If Not iNumb = -1 Then
            Args = FullName.Substring(iNumb + 1, FullName.Length - iNumb - 1)
            If Len(Args) > 0 Then Args = Args.Substring(1, Args.Length - 1)
            GetArguments = Args
            Return Args
        Else
            ' Unquoted form: the arguments start at the first slash, so C:\x.exe /q gives /q, and
            ' text with no slash gives an empty string.
            iNumb = FullName.IndexOf("/")
            If Not iNumb = -1 Then
                Args = FullName.Substring(iNumb, FullName.Length - iNumb)
            Else
                Args = ""
            End If
        End If
        GetArguments = Args
    End Function
    ''' <summary>
    ''' ByRef: the caller's variable is overwritten with the stripped path. C:\Music\a.txt and
    ''' /music/a.txt give a.txt; a path ending in "\" gives "".
    ''' </summary>
    Public Function GetName(ByRef FullNamePath As String) As String
        If FullNamePath = "" Then Return ""
        FullNamePath = StringRemoveQuotationMarks(FullNamePath)
        Dim Parts As String() = FullNamePath.Split("\/".ToCharArray())
        GetName = Parts(UBound(Parts))
    End Function
    ''' <summary>
    ''' Returns the folder without a trailing separator, so C:\Music\a.txt gives C:\Music. The path
    ''' must contain a backslash or a slash, otherwise Left receives -1 and throws.
    ''' </summary>
    Public Function GetPath(ByRef FullNamePath As String) As String
        If FullNamePath = "" Then Return ""
        FullNamePath = StringRemoveQuotationMarks(FullNamePath)
        GetPath = Left(FullNamePath, FullNamePath.LastIndexOfAny("\/".ToCharArray()))
    End Function
    Public Function fixName(ByVal fName As String) As String
        Dim idx As Integer
        Dim retName As String
        retName = ""
        For idx = 1 To Len(fName)
            ' Drops each of the ten listed characters and keeps the rest in order, so "a.b:c?"
            ' gives "abc".
            If Mid(fName, idx, 1) = "/" _
                Or Mid(fName, idx, 1) = "*" _
                Or Mid(fName, idx, 1) = "." _
                Or Mid(fName, idx, 1) = "\" _
                Or Mid(fName, idx, 1) = "!" _
                Or Mid(fName, idx, 1) = "?" _
                Or Mid(fName, idx, 1) = ":" _
                Or Mid(fName, idx, 1) = """" _
                Or Mid(fName, idx, 1) = ">" _
                Or Mid(fName, idx, 1) = "<" _
                Then
            Else
                retName = retName + Mid(fName, idx, 1)
            End If
        Next idx
        fixName = retName
    End Function
    Public Sub LaunchProcess(ByVal FullPath As String)
        Dim StartProg As ProcessStartInfo = New ProcessStartInfo
        StartProg.FileName = StringRemoveQuotationMarks(FullPath)
        ' Arguments are read before GetPath runs, because GetPath takes FullPath ByRef and strips
        ' the arguments from it. The program starts in its own folder.
        StartProg.Arguments = GetArguments(FullPath)
        StartProg.WorkingDirectory = GetPath(FullPath)
        Try
            Process.Start(StartProg)
        Catch ex As Exception
            ' GetPath has already cleaned FullPath, so the caption is just the file name.
            MessageBox.Show(ex.Message, GetName(FullPath), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' cutRight keeps the first ToSize characters and cutLeft below keeps the last ToSize. Text no
    ''' longer than ToSize is returned whole.
    ''' </summary>
    Private Function cutRight(ByVal Text As String, ByVal ToSize As Integer) As String
        If Len(Text) > ToSize Then
            Return Left(Text, ToSize)
        Else
            Return Text
        End If
    End Function
    Private Function cutLeft(ByVal Text As String, ByVal ToSize As Integer) As String
        If Len(Text) > ToSize Then
            Return Right(Text, ToSize)
        Else
            Return Text
        End If
    End Function
    ''' <summary>
    ''' Takes ToSize characters after skipping cLeft: "abcdefgh" with ToSize 3 and cLeft 2 gives
    ''' "cde". If fewer remain, it returns the rest after cLeft ("abcd" gives "cd"); if nothing
    ''' remains, it returns the whole text.
    ''' </summary>
    Private Function cutTrim(ByVal Text As String, ByVal ToSize As Integer, ByVal cLeft As Integer) As String
        If Len(Text) >= cLeft + ToSize Then
            Return Mid(Text, cLeft + 1, ToSize)
        ElseIf Len(Text) > cLeft Then
            Return Right(Text, Len(Text) - cLeft)
        Else
            Return Text
        End If
    End Function
    Public Function ShortLines(ByVal Text As String, ByVal Size As Integer) As ArrayList
        ' Splits only on line feeds, so a preceding carriage return stays at the end of each piece
        ' and counts toward its length.
        Dim Veta As New ArrayList(Split(Text, vbLf))
        Dim Slovo As Integer
        Dim cCutting As Integer
        Dim iLine As Integer
        Do While iLine < Veta.Count
            Dim Line As String = Veta.Item(iLine)
            Slovo = iLine
            Do While Len(Line) > Size
                Dim Temp As String = Line
                ' The break falls just after the last space inside the first Size - 1 characters,
                ' and that space stays at the end of the first piece. With Size 10, "aaa bbb ccc"
                ' gives "aaa bbb " and "ccc".
                cCutting = Left(Temp, Size - 1).LastIndexOf(" ") + 1
                ' If there is no space, or only one at the very start, the line stays over length
                ' rather than a word being cut.
                If cCutting <= 1 Then Exit Do
                Line = Right(Temp, Len(Temp) - cCutting)
                Veta.Item(Slovo) = Left(Temp, cCutting)
                Slovo = Slovo + 1
                Veta.Insert(Slovo, Line)
            Loop
            ' Continues after the last piece inserted, so pieces already wrapped are not scanned
            ' again.
            iLine = Slovo + 1
        Loop
        Return Veta
    End Function
    Public Function oneLine(ByVal multiLine As String) As String
        Dim idx As Integer
        oneLine = ""
        For idx = 1 To Len(multiLine)
            ' Carriage returns (13) are dropped and line feeds (10) become ", ", so "a" CR LF "b"
            ' gives "a, b".
            If Asc(Mid(multiLine, idx, 1)) <> 13 Then
                oneLine = oneLine + IIf(Asc(Mid(multiLine, idx, 1)) = 10, ", ", Mid(multiLine, idx, 1))
            End If
        Next idx
    End Function
    ''' <summary>
    ''' Quoted input is reduced to the text between the first two quotes, so "C:\a b\x.exe" /q gives
    ''' C:\a b\x.exe. Then, unless the text contains "//" (as a URL does), it is cut before the
    ''' first " /", a switch: C:\x.exe /q gives C:\x.exe, and /home/x.exe stays a path.
    ''' </summary>
    Public Function StringRemoveQuotationMarks(ByVal Text As String) As String
        Dim iNumb As Integer = Text.IndexOf(""""c)
        If Not iNumb = -1 Then Text = Text.Substring(iNumb + 1, Len(Text) - iNumb - 1)
        iNumb = Text.IndexOf(""""c)
        If Not iNumb = -1 Then Text = Text.Substring(0, iNumb)
        iNumb = Text.IndexOf("//")
        If iNumb = -1 Then
            iNumb = Text.IndexOf(" /")
            If Not iNumb = -1 Then Text = Text.Substring(0, iNumb)
        End If
        Return Text
    End Function
    Public Function KeyDataToString(ByVal KeyKod As Integer) As String
        Dim c As New KeysConverter
        Dim s As String = c.ConvertToInvariantString(KeyKod)
        ' The converter's invariant text joins modifiers with "+", as in Ctrl+S, which becomes
        ' "CTRL + S".
        KeyDataToString = s.Replace("+", " + ").ToUpper
    End Function
    Public Function StringToBytes(ByVal Text As String) As Byte()
        ' ASCIIEncoding replaces every character above 127 with "?", so non-ASCII text does not
        ' survive a round trip.
        StringToBytes = New System.Text.ASCIIEncoding().GetBytes(Text)
    End Function
    Public Function BytesToString(ByVal arrBytes() As Byte) As String
        Dim iLoop As Integer
        Dim Temp As String = ""
        For iLoop = LBound(arrBytes) To UBound(arrBytes)
            ' Each byte becomes one character through Chr, so the string has as many characters as
            ' the array has bytes.
            Temp = Temp & Chr(arrBytes(iLoop))
        Next
        BytesToString = Temp
    End Function
    Public Function fixApo(ByVal fText As String) As String
        Dim idx As Integer
        Dim retChar As String
        fixApo = ""
        For idx = 1 To Len(fText)
            retChar = Mid(fText, idx, 1)
            ' Doubles each apostrophe, the escape a single-quoted SQL literal expects: rock 'n'
            ' roll gives rock ''n'' roll.
            If retChar = "'" Then retChar = "''"
            fixApo = fixApo + retChar
        Next idx
    End Function
    Public Sub getControl(ByRef CRL As Control, ByVal CLR As ColorTheme)
        Dim AktControl As Control
        ' Depth-first: each child is coloured and then its own children are. CRL itself is never
        ' coloured, so the control passed in keeps its colours.
        For Each AktControl In CRL.Controls
            ControlColors(AktControl, CLR)
            getControl(AktControl, CLR)
        Next
    End Sub
    Private Sub ControlColors(ByRef CRL As Control, ByVal CLR As ColorTheme)
        ' Compares the exact type name, so subclasses of these controls and any type not listed
        ' are left unchanged.
        Dim Type As String = CRL.GetType.FullName
        If Type = "System.Windows.Forms.TabPage" Then
            Dim TP As TabPage = CRL
            TP.ForeColor = CLR.FontWindowColor
            TP.BackColor = CLR.WindowColor
        ElseIf Type = "System.Windows.Forms.Label" Then
            Dim LB As Label = CRL
            ' Tag "ME" gives frame colours, Tag "OUT" leaves the label as it is, and any other tag
            ' gets window colours.
            If CStr(LB.Tag) = "ME" Then
                LB.ForeColor = CLR.FontFrameColor
                LB.BackColor = CLR.FrameColor
            ElseIf CStr(LB.Tag) = "OUT" Then
            Else
                LB.ForeColor = CLR.FontWindowColor
                LB.BackColor = CLR.WindowColor
            End If
        ElseIf Type = "System.Windows.Forms.TextBox" Then
            Dim TB As TextBox = CRL
            TB.ForeColor = CLR.FontBoxColor
            TB.BackColor = CLR.BoxColor
        ElseIf Type = "System.Windows.Forms.Button" Then
            Dim BT As Button = CRL
            BT.BackColor = CLR.ButtonColor
            ' A button tagged "ME" keeps its own text colour. The theme titled "System Colors"
            ' uses the system button style instead of flat.
            If Not CStr(BT.Tag) = "ME" Then BT.ForeColor = CLR.FontButtonColor
            If CLR.Title = "System Colors" Then
                BT.FlatStyle = FlatStyle.System
            Else
                BT.FlatStyle = FlatStyle.Flat
            End If
        ElseIf Type = "System.Windows.Forms.DataGrid" Then
            Dim DG As DataGrid = CRL
            DG.BackgroundColor = CLR.BackgroundColor
            DG.CaptionBackColor = CLR.WindowColor
            DG.CaptionForeColor = CLR.SelectionColor
            DG.ForeColor = CLR.FontCellColor
            DG.BackColor = CLR.CellColor
            DG.AlternatingBackColor = CLR.CellColor
            DG.GridLineColor = CLR.FrameColor
            DG.HeaderBackColor = CLR.FrameColor
            DG.HeaderForeColor = CLR.FontFrameColor
            DG.LinkColor = CLR.FrameColor
            DG.SelectionBackColor = CLR.SelectionColor
            DG.SelectionForeColor = CLR.FontSelectionColor
            ' Each table style gets the same cell, header, link and selection colours as the grid.
            For Each Style As DataGridTableStyle In DG.TableStyles
                Style.BackColor = CLR.CellColor
                Style.AlternatingBackColor = CLR.CellColor
                Style.ForeColor = CLR.FontCellColor
                Style.GridLineColor = CLR.FrameColor
                Style.HeaderBackColor = CLR.FrameColor
                Style.HeaderForeColor = CLR.FontFrameColor
                Style.LinkColor = CLR.FrameColor
                Style.SelectionBackColor = CLR.SelectionColor
                Style.SelectionForeColor = CLR.FontSelectionColor
            Next
        ElseIf Type = "System.Windows.Forms.Panel" Then
            Dim PN As Panel = CRL
            If CStr(PN.Tag) = "ME" Then
                PN.ForeColor = CLR.FontFrameColor
                PN.BackColor = CLR.FrameColor
            Else
                PN.ForeColor = CLR.FontWindowColor
                PN.BackColor = CLR.WindowColor
            End If
        ElseIf Type = "System.Windows.Forms.ComboBox" Then
            Dim CB As ComboBox = CRL
            CB.ForeColor = CLR.FontBoxColor
            CB.BackColor = CLR.BoxColor
        ElseIf Type = "System.Windows.Forms.CheckBox" Then
            Dim CH As CheckBox = CRL
            CH.ForeColor = CLR.FontWindowColor
            CH.BackColor = CLR.WindowColor
        ElseIf Type = "System.Windows.Forms.GroupBox" Then
            Dim GB As GroupBox = CRL
            GB.ForeColor = CLR.SelectionColor
            GB.BackColor = CLR.WindowColor
        ElseIf Type = "System.Windows.Forms.ListView" Then
            Dim LV As ListView = CRL
            LV.ForeColor = CLR.FontBoxColor
            LV.BackColor = CLR.BoxColor
        ElseIf Type = "System.Windows.Forms.LinkLabel" Then
            Dim LB As LinkLabel = CRL
            ' All four link states use theme colours, and the visited state shares the selection
            ' colour with the active one.
            LB.LinkColor = CLR.FontWindowColor
            LB.ActiveLinkColor = CLR.SelectionColor
            LB.DisabledLinkColor = CLR.DisabledColor
            LB.VisitedLinkColor = CLR.SelectionColor
        End If
    End Sub
End Module
