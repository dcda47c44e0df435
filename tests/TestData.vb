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

    Function ReadDatabase(ByVal File As String) As dsAlbum
        Dim ds As New dsAlbum
        ds.ReadXml(File)
        Return ds
    End Function

End Module
