Imports Mono.Data.Sqlite
Imports Music_Encyclopedia

''' <summary>Databases of the old format, read through the OleDb stand-in, list and convert.</summary>
Public Class OldDatabaseTests

    ''' <summary>An old-format database as the stand-in reads it: an SQLite file with the old tables.</summary>
    Private Shared Sub OldDatabase(ByVal File As String)
        Using Db As New SqliteConnection("Data Source=" & File)
            Db.Open()
            ' Run binds its values as @p0, @p1, … in array order. Each SQL text must therefore
            ' name its parameters in the order of the array passed with it. An empty array runs
            ' the text as it is.
            Dim Run = Sub(Sql As String, Values As Object())
                          Using Command As New SqliteCommand(Sql, Db)
                              For i As Integer = 0 To Values.Length - 1
                                  Command.Parameters.AddWithValue("@p" & i, Values(i))
                              Next
                              Command.ExecuteNonQuery()
                          End Using
                      End Sub
            ' All fourteen colour columns are kept in one string so the table and its row agree.
            ' The insert further down repeats "0" fourteen times, once per column.
            Dim Colors As String = "BackgroundColor, BoxColor, ButtonColor, CellColor, DisabledColor, FontBoxColor, FontButtonColor, FontCellColor, FontFrameColor, FontSelectionColor, FontWindowColor, FrameColor, SelectionColor, WindowColor"
            Run("CREATE TABLE Main (umelec TEXT, zakladatel TEXT, kontakt TEXT, stavba INTEGER, zalozeno DATETIME, zmeneno DATETIME, tema TEXT, uvod BLOB, heslo TEXT, verze INTEGER, poznamka TEXT)", {})
            Run("CREATE TABLE Alba (SerNum TEXT, Album TEXT, Tried BOOLEAN, Released INTEGER, Kind TEXT, Genre TEXT, Label TEXT, Producent TEXT, RecordMix TEXT, Cover TEXT, Details TEXT, obrazek BLOB)", {})
            Run("CREATE TABLE Skladby (SerNum TEXT, Num INTEGER, Song TEXT, Details TEXT, Minutes TEXT)", {})
            Run("CREATE TABLE Texty (Song TEXT, Lingua TEXT, Title TEXT, Lyric TEXT)", {})
            Run("CREATE TABLE Owners (Owner TEXT, Contact TEXT, SerNum TEXT)", {})
            Run("CREATE TABLE Members (Member TEXT, Ex BOOLEAN, Birth DATETIME, ComeFrom TEXT, Status TEXT, Instrument1 TEXT, Instrument2 TEXT, Details TEXT, portrait BLOB)", {})
            Run("CREATE TABLE Biography (Title TEXT, Bio TEXT, Author TEXT)", {})
            ' Every comma becomes " INTEGER," and " INTEGER" is appended, so "A, B" turns into "A
            ' INTEGER, B INTEGER". This gives every colour column a type.
            Run("CREATE TABLE Barvy (Title TEXT, " & Colors.Replace(",", " INTEGER,") & " INTEGER)", {})
            ' Main gets stavba 6 and verze 405. The list shows 6, and conversion must raise both
            ' values. The two dates become the list's date range.
            Run("INSERT INTO Main VALUES (@p0, @p1, @p2, 6, @p3, @p4, '', NULL, '', 405, '')", {"Old Band", "Old Founder", "old@band.example", New Date(2001, 2, 3), New Date(2005, 6, 7)})
            For Each Album In {"CD-1", "CD-2"}
                ' The two albums differ only in SerNum and title, and each gets one song.
                ' Conversion should therefore report two albums and carry over two songs.
                Run("INSERT INTO Alba VALUES (@p0, @p1, 1, 1998, 'LP', 'rock', '', '', '', '', '', NULL)", {Album, "Album " & Album})
                Run("INSERT INTO Skladby VALUES (@p0, 1, @p1, '', '3:00')", {Album, "Song of " & Album})
            Next
            ' The lyric's song and the owner's SerNum both point at CD-1.
            Run("INSERT INTO Texty VALUES ('Song of CD-1', 'English', 'Title', 'Words')", {})
            Run("INSERT INTO Owners VALUES ('Owner', 'owner@band.example', 'CD-1')", {})
            Run("INSERT INTO Members VALUES ('Member', 1, @p0, 'Town', 'single', 'bass', '', '', NULL)", {New Date(1970, 1, 1)})
            Run("INSERT INTO Biography VALUES ('Start', 'It began.', 'Writer')", {})
            ' This biography row has a NULL author, which conversion must also handle.
            Run("INSERT INTO Biography VALUES ('Notes', 'Unsigned.', NULL)", {})
            Run("INSERT INTO Barvy VALUES ('Dark', " & String.Join(", ", Enumerable.Repeat("0", 14)) & ")", {})
        End Using
    End Sub

    <Fact>
    Sub AnOldDatabaseListsAsOldAndAFileOfNeitherFormatAsError()
        OnUIThread(Sub()
                       NewHome()
                       OldDatabase(Path.Combine(DataFolder, "Old Band.hes"))
                       File.WriteAllText(Path.Combine(DataFolder, "Broken.hes"), "neither XML nor a database")
                       Dim f = StartProgram()
                       ' Each row is joined into "text|sub|…" and sorted by text, so the expected
                       ' array does not depend on the order in which the program fills the list.
                       Dim Items = f.lvwDatabase.Items.Cast(Of ListViewItem).OrderBy(Function(i) i.Text).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
                       ' The size is the file length in kilobytes, rounded half up: 20480 bytes
                       ' gives Int(20.48 + 0.5) = 20, shown as "20kB". The unreadable file lists
                       ' under its full file name with only "error".
                       Assert.Equal({"Broken.hes|error", "Old Band|old|6|" & New Date(2001, 2, 3).ToShortDateString & "-" & New Date(2005, 6, 7).ToShortDateString & "|Old Founder|old@band.example|" & Int(FileLen(Path.Combine(DataFolder, "Old Band.hes")) / 1000 + 0.5) & "kB"}, Items)
                   End Sub)
    End Sub

    <Fact>
    Sub ConvertWritesTheNewDatabaseAndMovesTheOldOneAside()
        ' Report is filled on the UI thread and read after OnUIThread returns, which waits for the
        ' whole body to finish.
        Dim Report As New List(Of String)
        OnUIThread(Sub()
                       NewHome()
                       OldDatabase(Path.Combine(DataFolder, "Old Band.hes"))
                       Dim f = StartProgram()
                       f.lvwDatabase.Items(0).Selected = True
                       Answering(Sub()
                                     f.cmdConvert.PerformClick()
                                     ' The wait needs both the report dialog and the window being
                                     ' enabled again, so conversion has finished before the list
                                     ' is checked.
                                     WaitFor(Function() Report.Count > 0 AndAlso f.TabControl.Enabled)
                                 End Sub, Read(Report, "OK"))
                       ' The new database and, moved aside, the old one.
                       Assert.Equal({"Old Band:old", "Old Band:ready"}, f.lvwDatabase.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & ":" & i.SubItems(1).Text).OrderBy(Function(s) s))
                   End Sub)
        Assert.Contains("total albums: 2", Report(0))
        ' The old file keeps its name with "_bak" added, while the converted database takes the
        ' original name.
        Assert.True(File.Exists(Path.Combine(DataFolder, "Old Band_bak.hes")))
        Dim Converted = ReadDatabase(Path.Combine(DataFolder, "Old Band.hes"))
        Assert.Equal(7, Converted.Main(0).stavba)
        Assert.Equal(413, Converted.Main(0).verze)
        ' The counts follow the table order. Every row is carried over, including both biography
        ' rows and the one colour scheme.
        Assert.Equal({2, 2, 1, 1, 1, 2, 1}, {Converted.Alba.Count, Converted.Skladby.Count, Converted.Texty.Count, Converted.Owners.Count, Converted.Members.Count, Converted.Biography.Count, Converted.Barvy.Count})
        ' Conversion folds Author into Bio as text, an empty line, then the author. A NULL author
        ' leaves the two line breaks with nothing after them.
        Assert.Equal("It began." & vbCrLf & vbCrLf & "Writer", Converted.Biography(0).Bio)
        Assert.Equal("Unsigned." & vbCrLf & vbCrLf, Converted.Biography(1).Bio)
    End Sub

End Class
