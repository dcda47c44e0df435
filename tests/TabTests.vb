Imports Music_Encyclopedia

''' <summary>The jobs of the tabs that need an open database, run on a database the test makes.</summary>
Public Class TabTests

    ''' <summary>Band.hes of two albums, opened.</summary>
    Private Shared Function Opened() As frmMain
        ' Every test here calls NewHome before Opened.
        NewDatabaseOfTwoAlbums("Band")
        Return StartAndOpen("Band")
    End Function

    Private Shared Function Rows(ByVal Grid As DataGrid, ByVal Column As String) As String()
        ' This reads the bound DataTable, not the drawn grid. Rows marked Deleted stay in the
        ' table until changes are accepted, and reading a column of one throws, so they are
        ' filtered out first. ToString turns DBNull into an empty string.
        Return CType(Grid.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) r(Column).ToString).ToArray
    End Function

    ''' <summary>Types the key into the box, clicks Find and empties the box again; gives the
    ''' column of the rows the grid then shows.</summary>
    Private Shared Function Found(ByVal Box As Control, ByVal Key As String, ByVal Find As Button, ByVal Grid As DataGrid, ByVal Column As String) As String()
        Box.Text = Key
        Find.PerformClick()
        ' Emptying the box keeps a key typed for one call from staying in it for the next call.
        Box.Text = ""
        Return Rows(Grid, Column)
    End Function

    <Fact>
    Sub AdminSavesTheSettingsAndRefusesAnEmptyArtist()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpAdmin
                       f.txtArtist.Text = ""
                       f.cmdSave.PerformClick()
                       ' An empty artist puts an error on the box through EPD, and umelec keeps
                       ' its old value, as the next assert checks.
                       Assert.NotEqual("", f.EPD.GetError(f.txtArtist))
                       Assert.Equal("Band", f.DsEncyklopedie.Main(0).umelec)
                       f.txtArtist.Text = "Renamed"
                       f.txtPlayer.Text = "/usr/bin/player"
                       f.cmdSave.PerformClick()
                       ' Both the artist and the player path reach row 0 of Main, the only row
                       ' these checks read.
                       Assert.Equal({"Renamed", "/usr/bin/player"}, {f.DsEncyklopedie.Main(0).umelec, f.DsEncyklopedie.Main(0).prehravac})
                       ' The Winamp link takes the player that Winamp registered.
                       Using Winamp = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("Winamp.File\shell\enqueue\command")
                           ' The registered command is a quoted program followed by "%1". The
                           ' expected player is the quoted first part alone, so ""/bin/sh" "%1""
                           ' gives ""/bin/sh"".
                           Winamp.SetValue("", """/bin/sh"" ""%1""")
                       End Using
                       ClickOn(f.llbWinamp)
                       ' The key is deleted right after the click and before the assert, so the
                       ' check's outcome does not decide whether it stays in the registry.
                       Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree("Winamp.File")
                       Assert.Equal("""/bin/sh""", f.txtPlayer.Text)
                   End Sub)
    End Sub

    <Fact>
    Sub AdminTurnsTheIntroPictureOnAndOff()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpAdmin
                       ' Checking the box opens a file dialog, which receives the picture path and
                       ' is closed with Open.
                       Answering(Sub() f.chkPic.Checked = True, Type(PictureFile(), "Open"))
                       f.cmdSave.PerformClick()
                       ' The stored uvod has as many bytes as the picture file.
                       Assert.Equal(File.ReadAllBytes(PictureFile()).Length, f.DsEncyklopedie.Main(0).uvod.Length)
                       f.chkPic.Checked = False
                       f.cmdSave.PerformClick()
                       ' Unchecking and saving sets uvod to null rather than to an empty array.
                       Assert.True(f.DsEncyklopedie.Main(0).IsuvodNull)
                   End Sub)
    End Sub

    <Fact>
    Sub ColourThemesAreChosenChangedSavedAndDeletedButTheBaseOnesStay()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpAdmin
                       f.cboTheme.Text = "System Colors"
                       f.cboTheme.SelectedItem = "System Colors"
                       ' modMain.SelCol follows the combo's selection.
                       Assert.Equal("System Colors", modMain.SelCol.Title)
                       ' A base theme cannot be deleted, so the delete button is off while one is
                       ' selected.
                       Assert.False(f.cmdDelCol.Enabled)
                       f.cboTheme.SelectedItem = "User Colors"
                       ' The dialog opened by the label click is closed with OK before the theme
                       ' is saved.
                       Answering(Sub() ClickOn(f.lblBackWindow), Click("OK"))
                       ' Saving asks for a name, and "Mine" is typed into the prompt.
                       Answering(Sub() f.cmdSavCol.PerformClick(), Type("Mine", "OK"))
                       Assert.Contains("Mine", f.cboTheme.Items.Cast(Of String))
                       ' Barvy keeps the colour as a Win32 integer, so the in-memory Color is
                       ' converted with ToWin32 before it is compared.
                       Assert.Equal(Drawing.ColorTranslator.ToWin32(modMain.Colors(2).WindowColor), f.DsEncyklopedie.Barvy(0).WindowColor)
                       f.cboTheme.SelectedItem = "Mine"
                       f.cmdDelCol.PerformClick()
                       Assert.DoesNotContain("Mine", f.cboTheme.Items.Cast(Of String))
                       ' After the delete only the three base themes remain, and in this order.
                       Assert.Equal({"Default Colors", "System Colors", "User Colors"}, f.cboTheme.Items.Cast(Of String))
                   End Sub)
    End Sub

    <Fact>
    Sub FindsAlbumsByEachKeyAndOpensOneWithADoubleClick()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindA
                       ' Each search reads the SerNum column of dgAlbum.
                       Dim Find = Function(Box As Control, Key As String) Found(Box, Key, f.cmdFindA, f.dgAlbum, "SerNum")
                       Assert.Equal({"CD-2"}, Find(f.cboAlbum, "Second"))
                       Assert.Equal({"CD-2"}, Find(f.cboSong, "New Song"))
                       Assert.Equal({"CD-2"}, Find(f.cboOwner, "Owner Two"))
                       ' The year box is searched only after cmdYear has been clicked.
                       f.cmdYear.PerformClick()
                       Assert.Equal({"CD-2"}, Find(f.cboYear, "2000"))
                       ' No album has the kind "none", so the grid is left empty for the clicks
                       ' that follow.
                       Assert.Empty(Find(f.cboKind, "none"))
                       ' A click or a right click into the empty result does no harm, nor does a click
                       ' after a Find that no longer has the row picked by a click on its header.
                       f.dgAlbum.Select()
                       ' Raise calls the grid's protected OnMouseUp directly, as a right click at
                       ' 50,50 inside the empty grid.
                       Raise(f.dgAlbum, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 50, 50, 0))
                       ' An empty key matches every album, so both come back in serial order.
                       Assert.Equal({"CD-1", "CD-2"}, Find(f.cboKind, ""))
                       ' This header click picks row 1. The next search leaves only one row, so
                       ' index 1 no longer exists in the grid.
                       ClickOnRow(f.dgAlbum, 1, OnHeader:=True)
                       Assert.Equal({"CD-1"}, Find(f.cboKind, "LP"))
                       ClickOnRow(f.dgAlbum, 0)
                       ' The grid, refilled by each Find, follows the click that picks the album.
                       Assert.Equal({"CD-1", "CD-2"}, Find(f.cboKind, ""))
                       ' The double-click opens the album of the clicked row 1, "Second", and not
                       ' an album picked before the grid was refilled.
                       ClickOnRow(f.dgAlbum, 1)
                       DoubleClickOn(f.dgAlbum)
                       Assert.Same(f.tbpAlbum, f.TabControl.SelectedTab)
                       Assert.Equal("Second", f.txtAlbum.Text)
                   End Sub)
    End Sub

    <Fact>
    Sub AlbumsAreBrowsedAddedSavedAndRemovedWithTheirChecks()
        OnUIThread(Sub()
                       NewHome()
                       ' The album New starts from was saved with its boxes empty.
                       Dim File = NewDatabaseOfTwoAlbums("Band")
                       Using ds = ReadDatabase(File)
                           For Each Box In {"Label", "Producent", "RecordMix", "Cover", "Genre"}
                               ds.Alba.FindBySerNum("CD-1")(Box) = DBNull.Value
                           Next
                           ' The changes are written before StartAndOpen reads the file, so the
                           ' program sees CD-1 with these five columns empty.
                           ds.WriteXml(File)
                       End Using
                       Dim f = StartAndOpen("Band")
                       f.TabControl.SelectedTab = f.tbpAlbum
                       f.cmdNextA.PerformClick()
                       ' Next and Back move between the albums in serial order, CD-1 then CD-2.
                       Assert.Equal("CD-2", f.txtSerNum.Text)
                       f.cmdBackA.PerformClick()
                       Assert.Equal("CD-1", f.txtSerNum.Text)
                       f.cmdAddA.PerformClick()
                       Typed(f.txtSerNum, "CD-1")
                       f.cmdSaveA.PerformClick()
                       ' A serial number that already exists is refused with an error on its box,
                       ' and nothing is saved.
                       Assert.NotEqual("", f.EPD.GetError(f.txtSerNum))
                       Typed(f.txtSerNum, "CD-3")
                       Typed(f.txtAlbum, "")
                       f.cmdSaveA.PerformClick()
                       ' An empty album name is refused in the same way.
                       Assert.NotEqual("", f.EPD.GetError(f.txtAlbum))
                       Typed(f.txtAlbum, "Third")
                       ' The year is left empty, and the save below still goes through.
                       Typed(f.txtYear, "")
                       Answering(Sub() ClickOn(f.txtPic), Type(PictureFile(), "Open"))
                       f.cmdSaveA.PerformClick()
                       Dim Third = f.DsEncyklopedie.Alba.FindBySerNum("CD-3")
                       ' Kind was not among the emptied columns, so the new album takes CD-1's
                       ' "LP".
                       Assert.Equal({"Third", "LP"}, {Third.Album, Third.Kind})
                       Assert.False(Third.IsobrazekNull)
                       ' Saved without a year, it still lets the database open and is found.
                       f.TabControl.SelectedTab = f.tbpDatabase
                       ' With the database open, cmdOpen closes it, and OpenDatabase then opens it
                       ' again from the file.
                       f.cmdOpen.PerformClick()
                       OpenDatabase(f, "Band")
                       f.TabControl.SelectedTab = f.tbpFindA
                       ' The album without a year is listed with the other two after the reopen.
                       Assert.Equal({"CD-1", "CD-2", "CD-3"}, Rows(f.dgAlbum, "SerNum"))
                       f.TabControl.SelectedTab = f.tbpAlbum
                       ' Remove asks for confirmation, and Yes removes the current album, leaving
                       ' two.
                       Answering(Sub() f.cmdRemoveA.PerformClick(), Click("Yes"))
                       Assert.Equal(2, f.DsEncyklopedie.Alba.Count)
                   End Sub)
    End Sub

    <Fact>
    Sub SongsAndOwnersOfAnAlbumAreEditedSavedAndRemoved()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpAlbum
                       f.tbcAlbum.SelectedTab = f.tbpSongs
                       ' The caption ends with 480 seconds written as a time of day, today plus
                       ' eight minutes, in the culture's long time format.
                       Assert.EndsWith(DateTime.Today.AddSeconds(480).ToLongTimeString, f.dgSongs.CaptionText)
                       Dim Songs = CType(f.dgSongs.DataSource, DataTable)
                       ' The cell is changed in the bound table, as a typed edit would change it.
                       Songs.Rows(1)("Song") = "Finale"
                       f.cmdSaveS.PerformClick()
                       ' The songs are sorted so the check does not depend on row order.
                       Assert.Equal({"Finale", "Opening"}, f.DsEncyklopedie.Skladby.Cast(Of dsAlbum.SkladbyRow).Where(Function(r) r.SerNum = "CD-1").Select(Function(r) r.Song).OrderBy(Function(s) s))
                       f.cmdRemoveS.PerformClick()
                       ' Remove followed by Save leaves one of CD-1's two songs, as the count
                       ' further down confirms.
                       f.cmdSaveS.PerformClick()
                       ' The music file cell of a new song opens the file dialog.
                       Dim NewSong = Songs.NewRow
                       NewSong("Song") = "Encore"
                       Songs.Rows.Add(NewSong)
                       ' Moving the current cell to column 4 of the new row opens a file dialog,
                       ' which is cancelled.
                       Answering(Sub() f.dgSongs.CurrentCell = New DataGridCell(Songs.Rows.IndexOf(NewSong), 4), Click("Cancel"))
                       ' After the cancel, CD-1 still has exactly one song that is not deleted.
                       Assert.Equal(1, f.DsEncyklopedie.Skladby.Cast(Of dsAlbum.SkladbyRow).Count(Function(r) r.RowState <> DataRowState.Deleted AndAlso r.SerNum = "CD-1"))
                       f.tbcAlbum.SelectedTab = f.tbpOwners
                       Dim Owners = CType(f.dgOwners.DataSource, DataTable)
                       Dim Three = Owners.NewRow
                       Three("Owner") = "Owner Three"
                       Three("Contact") = "owner3@band.example"
                       Owners.Rows.Add(Three)
                       f.cmdSaveO.PerformClick()
                       ' Owner Three joins Owner One under CD-1. Owner Two stays with CD-2, the
                       ' album it found in the album search.
                       Assert.Equal({"Owner One", "Owner Three"}, f.DsEncyklopedie.Owners.Cast(Of dsAlbum.OwnersRow).Where(Function(r) r.RowState <> DataRowState.Deleted AndAlso r.SerNum = "CD-1").Select(Function(r) r.Owner).OrderBy(Function(s) s))
                       f.cmdRemoveO.PerformClick()
                       f.cmdSaveO.PerformClick()
                       ' Remove followed by Save leaves one owner of CD-1.
                       Assert.Equal(1, f.DsEncyklopedie.Owners.Cast(Of dsAlbum.OwnersRow).Count(Function(r) r.RowState <> DataRowState.Deleted AndAlso r.SerNum = "CD-1"))
                   End Sub)
    End Sub

    <Fact>
    Sub FindsLyricsByEachKeyAndOpensOneWithADoubleClick()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       ' The second argument is the lyric text, "Finale", which the double-click
                       ' below shows in txtLyric1.
                       f.DsEncyklopedie.Texty.AddTextyRow("English", "Finale", "Encore", "Encore")
                       f.TabControl.SelectedTab = f.tbpFindL
                       Dim Find = Function(Box As Control, Key As String) Found(Box, Key, f.cmdFindL, f.dgLyric, "Lingua")
                       ' CD-1 has an English and a Czech lyric, and CD-2 has none.
                       Assert.Equal({"English", "Czech"}, Find(f.cboSerNumL, "CD-1"))
                       Assert.Empty(Find(f.cboSerNumL, "CD-2"))
                       ' A click or a right click into the empty result does no harm, nor does a click
                       ' after a Find that no longer has the row picked by a click on its header.
                       f.dgLyric.Select()
                       ' A right click is raised into the empty grid, as in the album search.
                       Raise(f.dgLyric, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 50, 50, 0))
                       Assert.Equal({"English", "Czech"}, Find(f.cboSongL, "Opening"))
                       ' This header click picks row 1. The next search leaves only one row, so
                       ' index 1 no longer exists in the grid.
                       ClickOnRow(f.dgLyric, 1, OnHeader:=True)
                       Assert.Equal({"Czech"}, Find(f.cboLinguaL, "Czech"))
                       ClickOnRow(f.dgLyric, 0)
                       ' "words" finds "Words of the opening", so the part search ignores case,
                       ' and it finds only the English lyric.
                       Assert.Equal({"English"}, Find(f.txtPartL, "words"))
                       ' An empty part key lists all three lyrics, with the added Encore lyric
                       ' third.
                       Assert.Equal(3, Find(f.txtPartL, "").Length)
                       Assert.Equal("Encore", Rows(f.dgLyric, "Song")(2))
                       ' The grid, refilled by each Find, follows the click that picks the lyric.
                       ClickOnRow(f.dgLyric, 2)
                       DoubleClickOn(f.dgLyric)
                       ' The double-click opens the lyric of clicked row 2, whose text is
                       ' "Finale".
                       Assert.Equal("Finale", f.txtLyric1.Text)
                       ClickOnRow(f.dgLyric, 0)
                       DoubleClickOn(f.dgLyric)
                       Assert.Same(f.tbpLyric, f.TabControl.SelectedTab)
                       ' The English lyric opens with its Czech counterpart beside it.
                       Assert.Equal({"English", "Words of the opening", "Czech", "Slova otevření"}, {f.cboLingua1.Text, f.txtLyric1.Text, f.cboLingua2.Text, f.txtLyric2.Text})
                   End Sub)
    End Sub

    <Fact>
    Sub LyricsAreTranslatedRelatedRemovedAndSearched()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpFindL
                       f.cmdFindL.PerformClick()
                       ' The search runs with no key, and the double-click opens a row of the full
                       ' result.
                       DoubleClickOn(f.dgLyric)
                       ' Add asks for a language, and the German lyric goes to the second pane,
                       ' where "Worte" is typed.
                       Answering(Sub() f.cmdAddLyric.PerformClick(), Type("German", "OK"))
                       f.txtLyric2.Text = "Worte"
                       ' Relation asks first for the old song name and then for the new one, and
                       ' every lyric of Opening is renamed, the new German one included.
                       Answering(Sub() f.cmdRelation.PerformClick(), Type("Opening", "OK"), Type("Overture", "OK"))
                       Dim Lyrics = Function() f.DsEncyklopedie.Texty.Cast(Of dsAlbum.TextyRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) r.Song & ":" & r.Lingua).OrderBy(Function(s) s).ToArray
                       Assert.Equal({"Overture:Czech", "Overture:English", "Overture:German"}, Lyrics())
                       ' The song list of the search tab now holds Overture alone.
                       Assert.Equal({"Overture"}, f.cboSongL.Items.Cast(Of String))
                       Answering(Sub() f.cmdRemoveLyric.PerformClick(), Click("Yes"))
                       ' The German lyric added above is the one removed.
                       Assert.Equal({"Overture:Czech", "Overture:English"}, Lyrics())
                       Answering(Sub() f.cmdFindLyric.PerformClick(), Type("opening", "OK"))
                       ' The lowercase key "opening" is found inside "Words of the opening" and
                       ' left selected in txtLyric1.
                       Assert.Equal("opening", f.txtLyric1.SelectedText)
                       ' New asks for a song name, and the lyric added next belongs to Encore.
                       Answering(Sub() f.cmdNew.PerformClick(), Type("Encore", "OK"))
                       Answering(Sub() f.cmdAddLyric.PerformClick(), Type("English", "OK"))
                       Assert.Contains("Encore:English", Lyrics())
                   End Sub)
    End Sub

    <Fact>
    Sub TheTwoLyricsScrollTogether()
        OnUIThread(Sub()
                       NewHome()
                       Using ds = ReadDatabase(NewDatabase("Band"))
                           ' This lyric has CRLF line ends, while the Czech one added below has LF
                           ' line ends.
                           ds.Texty(0).Lyric = "one" & vbCrLf & "two" & vbCrLf & "three"
                           ' A lyric typed on the Lyric tab has LF line ends.
                           ds.Texty.AddTextyRow("Czech", "jedna" & vbLf & "dvě" & vbLf & "tři", "Opening", "Otevření")
                           ds.WriteXml(Path.Combine(DataFolder, "Band.hes"))
                       End Using
                       Dim f = StartAndOpen("Band")
                       f.TabControl.SelectedTab = f.tbpFindL
                       f.cmdFindL.PerformClick()
                       DoubleClickOn(f.dgLyric)
                       f.Scrol.Value = 1
                       ' With the scroll value at 1, the text from each caret on is the last line
                       ' in both boxes, although they use different line ends.
                       Assert.Equal({"three", "tři"}, {f.txtLyric1.Text.Substring(f.txtLyric1.SelectionStart).Trim, f.txtLyric2.Text.Substring(f.txtLyric2.SelectionStart).Trim})
                   End Sub)
    End Sub

    <Fact>
    Sub BandMembersAreAddedWithTheirChecksDeletedAndPortrayed()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpBand
                       f.cmdAddM.PerformClick()
                       ' Validating is raised directly, and the empty name of the new member gets
                       ' an error.
                       Raise(f.txtMember, "OnValidating", New ComponentModel.CancelEventArgs)
                       Assert.NotEqual("", f.EPD.GetError(f.txtMember))
                       ' The name reaches the member's row when the box is left, and is checked on
                       ' leaving it again.
                       Typed(f.txtMember, "member one")
                       Raise(f.txtMember, "OnValidating", New ComponentModel.CancelEventArgs)
                       ' "member one" clashes with the existing "Member One", so the duplicate
                       ' check ignores case.
                       Assert.Equal("This name already exists.", f.EPD.GetError(f.txtMember))
                       Typed(f.txtMember, "Member Two")
                       Raise(f.txtMember, "OnValidating", New ComponentModel.CancelEventArgs)
                       ' A new name clears the error.
                       Assert.Equal("", f.EPD.GetError(f.txtMember))
                       ' The birth date is typed as the user's culture writes dates.
                       Typed(f.txtBirth, New Date(1980, 5, 6).ToShortDateString)
                       ' A left click on the picture opens a file dialog, and the chosen picture
                       ' is stored as the current member's portrait.
                       Answering(Sub() Raise(f.picBand, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)), Type(PictureFile(), "Open"))
                       Dim Two = f.DsEncyklopedie.Members.Cast(Of dsAlbum.MembersRow).Single(Function(r) r.Member = "Member Two")
                       Assert.False(Two.IsportraitNull)
                       Assert.Equal(New Date(1980, 5, 6), Two.Birth)
                       ' Delete removes the current member, Member Two.
                       f.cmdDeleteM.PerformClick()
                       Assert.Equal({"Member One"}, f.DsEncyklopedie.Members.Cast(Of dsAlbum.MembersRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) r.Member))
                       ' Members added to an empty list show in it, and a click shows the clicked one.
                       f.cmdDeleteM.PerformClick()
                       For Each Name As String In {"Member Three", "Member Four"}
                           f.cmdAddM.PerformClick()
                           Typed(f.txtMember, Name)
                       Next
                       ' The members are listed in the order they were added.
                       Assert.Equal({"Member Three", "Member Four"}, Rows(f.dgMembers, "Member"))
                       ClickOnRow(f.dgMembers, 0)
                       Assert.Equal("Member Three", f.txtMember.Text)
                       ' The list follows clicks also after the database is closed and opened again.
                       f.TabControl.SelectedTab = f.tbpDatabase
                       ' cmdOpen closes the open database, and OpenDatabase opens it again.
                       f.cmdOpen.PerformClick()
                       OpenDatabase(f, "Band")
                       f.TabControl.SelectedTab = f.tbpBand
                       For Each Row As Integer In {0, 1}
                           ClickOnRow(f.dgMembers, Row)
                           ' Row 0 shows Member Three and row 1 shows Member Four.
                           Assert.Equal({"Member Three", "Member Four"}(Row), f.txtMember.Text)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Sub BiographyArticlesAreAddedSearchedRemovedAndCheckedOnSaving()
        OnUIThread(Sub()
                       NewHome()
                       Dim f = Opened()
                       f.TabControl.SelectedTab = f.tbpBio
                       ' Typing in the last row of the grid adds an article.
                       With f.BindingContext(f.DsEncyklopedie.Biography)
                           .AddNew()
                           CType(.Current, DataRowView)("Title") = "Beginning"
                           CType(.Current, DataRowView)("Bio") = "More of it"
                           .EndCurrentEdit()
                       End With
                       Answering(Sub() f.cmdFindBio.PerformClick(), Type("of", "OK"))
                       ' "of" is found in "More of it" and left selected in txtBio.
                       Assert.Equal("of", f.txtBio.SelectedText)
                       ' A repeated title keeps the database open on closing, and the article is marked.
                       f.TabControl.SelectedTab = f.tbpDatabase
                       f.cmdOpen.PerformClick()
                       Assert.Equal("open", modMain.OD.State)
                       Assert.Same(f.tbpBio, f.TabControl.SelectedTab)
                       Assert.Equal("Error happened.", f.lblInfo.Text)
                       ' Removing the current article leaves no repeated title, so the next close
                       ' goes through.
                       f.cmdRemoveBio.PerformClick()
                       f.TabControl.SelectedTab = f.tbpDatabase
                       f.cmdOpen.PerformClick()
                       Assert.Equal("close", modMain.OD.State)
                   End Sub)
    End Sub

    <Fact>
    Sub AboutShowsTheVersionOpensTheLinksAndTheLicence()
        ' The licence texts are collected inside the lambda and asserted after OnUIThread has
        ' returned.
        Dim Licence As New List(Of String)
        OnUIThread(Sub()
                       NewHome()
                       Dim f = StartProgram()
                       f.TabControl.SelectedTab = f.tbpAbout
                       Assert.Equal("Music Encyclopedia  Version 4.1.3", f.lblApp.Text)
                       Assert.Equal("Copyright © SampleSoft", f.lblCop.Text)
                       LinkStandIn(f.llbMail.Text)
                       LinkStandIn(f.llbVb.Text)
                       ClickOn(f.llbMail)
                       ClickOn(f.llbVb)
                       HostArguments(f.llbMail.Text)
                       HostArguments(f.llbVb.Text)
                       ' Read keeps the text of the licence box before OK closes it.
                       Answering(Sub() ClickOn(f.lblLic), Read(Licence, "OK"))
                       ' Choosing Česky switches the language, so the second read gets the Czech
                       ' licence.
                       Answering(Sub() ClickOn(f.llbLingua), Click("Česky"))
                       Answering(Sub() ClickOn(f.lblLic), Read(Licence, "OK"))
                   End Sub)
        Assert.Contains("This program is freeware.", Licence(0))
        Assert.Contains("Tento program je freeware.", Licence(1))
    End Sub

    <Fact>
    Sub TheDesignersCommandsHoldTheirSqlTexts()
        OnUIThread(Sub()
                       NewHome()
                       ' The form is built but never shown, so it is disposed explicitly at the
                       ' end.
                       Dim f = New frmMain
                       Assert.StartsWith("DELETE FROM `Alba` WHERE (((? = 1 AND `Album` IS NULL) OR (`Album` = ?)) AND ", f.OleDbDeleteCommand1.CommandText)
                       Assert.StartsWith("UPDATE `Owners` SET `Contact` = ?, `Owner` = ?, `SerNum` = ? WHERE (", f.OleDbUpdateCommand3.CommandText)
                       Assert.StartsWith("INSERT INTO `Barvy` (`BackgroundColor`, ", f.OleDbInsertCommand8.CommandText)
                       Assert.EndsWith("WindowColor FROM Barvy", f.OleDbSelectCommand8.CommandText)
                       For Each SqlCommand In {f.OleDbUpdateCommand1, f.OleDbUpdateCommand2, f.OleDbUpdateCommand3, f.OleDbUpdateCommand4, f.OleDbUpdateCommand5, f.OleDbUpdateCommand6, f.OleDbUpdateCommand7, f.OleDbUpdateCommand8, f.OleDbDeleteCommand2, f.OleDbDeleteCommand4, f.OleDbDeleteCommand6, f.OleDbDeleteCommand8}
                           ' OleDb binds parameters by position to "?" marks, so each command
                           ' needs exactly as many parameters as marks.
                           Assert.Equal(SqlCommand.Parameters.Count, SqlCommand.CommandText.Count(Function(c) c = "?"c))
                       Next
                       f.Dispose()
                   End Sub)
    End Sub

End Class
