Imports Music_Encyclopedia

''' <summary>Databases in the program's own format, written as cmdCreate writes them.</summary>
Module TestData

    Function NewDatabase(ByVal Artist As String, Optional ByVal Folder As String = Nothing) As String
        Dim File As String = Path.Combine(If(Folder, DataFolder), Artist & ".hes")
        Using ds As New dsAlbum
            ds.Main.AddMainRow("", "mail@" & Artist & ".example", "/tmp/player", 1, "", Artist, 413, "Founder of " & Artist, New Date(2004, 3, 5), New Date(2004, 3, 5), Nothing)
            Dim Album = ds.Alba.AddAlbaRow("First", "", "", "", "LP", "", Nothing, "", "", 1999, "CD-1", False)
            ds.Skladby.AddSkladbyRow("", "3:45", 1, Album, "Opening", "")
            ds.Skladby.AddSkladbyRow("", "4:15", 2, Album, "Closing", "")
            ds.Owners.AddOwnersRow("www.owner.example", "Owner One", Album)
            ds.Texty.AddTextyRow("English", "Words of the opening", "Opening", "Opening")
            ds.Members.AddMembersRow(New Date(1970, 1, 1), "Town", "", True, "guitar", "", "Member One", Nothing, "single")
            ds.Biography.AddBiographyRow("How it began" & vbCrLf & vbCrLf & "Author", "Beginning")
            ds.WriteXml(File)
        End Using
        Return File
    End Function

    ''' <summary>The database of NewDatabase with a second album CD-2, its song and owner, and a
    ''' Czech translation of the first lyric.</summary>
    Function NewDatabaseOfTwoAlbums(ByVal Artist As String) As String
        Dim File As String = NewDatabase(Artist)
        Using ds = ReadDatabase(File)
            Dim Album = ds.Alba.AddAlbaRow("Second", "", "", "", "EP", "", Nothing, "", "", 2001, "CD-2", True)
            ds.Skladby.AddSkladbyRow("", "2:00", 1, Album, "New Song", "")
            ds.Owners.AddOwnersRow("", "Owner Two", Album)
            ds.Texty.AddTextyRow("Czech", "Slova otevření", "Opening", "Otevření")
            ds.WriteXml(File)
        End Using
        Return File
    End Function

    ''' <summary>The database of NewDatabase with many of each, so that every printed list fills more
    ''' than a page: 80 albums (CD-02 to CD-80, one song and owner each, CD-80 without a year), 46
    ''' lyrics (Ballad 02 to 46), 12 members, an 80-line lyric and translation, a 90-line article.</summary>
    Function NewDatabaseOfMany(ByVal Artist As String) As String
        Dim File As String = NewDatabase(Artist)
        Using ds = ReadDatabase(File)
            For n As Integer = 2 To 80
                Dim Album = ds.Alba.AddAlbaRow("Album " & n, "", "", "", "EP", "", Nothing, "", "", 1900 + n, "CD-" & n.ToString("00"), True)
                ds.Skladby.AddSkladbyRow("", "1:00", 1, Album, "Song " & n, "")
                ds.Owners.AddOwnersRow("", "Owner " & n, Album)
            Next
            ds.Alba.FindBySerNum("CD-80")("Released") = DBNull.Value
            For n As Integer = 2 To 46
                ds.Texty.AddTextyRow("English", "Words", "Ballad " & n.ToString("00"), "Ballad " & n.ToString("00"))
            Next
            For n As Integer = 2 To 12
                ds.Members.AddMembersRow(New Date(1970, 1, 1), "Town", "", True, "drums", "", "Member " & n.ToString("00"), Nothing, "single")
            Next
            ds.Texty(0).Lyric = String.Join(vbCrLf, Enumerable.Range(1, 80).Select(Function(n) "Verse " & n))
            ds.Texty.AddTextyRow("Czech", String.Join(vbCrLf, Enumerable.Range(1, 80).Select(Function(n) "Sloka " & n)), "Opening", "Otevření")
            ds.Biography(0).Bio = String.Join(vbCrLf, Enumerable.Range(1, 90).Select(Function(n) "Line " & n))
            ds.WriteXml(File)
        End Using
        Return File
    End Function

    Function ReadDatabase(ByVal File As String) As dsAlbum
        Dim ds As New dsAlbum
        ds.ReadXml(File)
        Return ds
    End Function

End Module
