' Drives the main window's Database tab as a user would: each test runs inside OnUIThread and
' starts from an empty data folder through NewHome. It presses frmMain's buttons and answers the
' dialogs they open with Answering's steps, taken in order. Results are checked in the list
' through Listed and in the stored file through ReadDatabase. The tests share the program's module
' state, so each begins with NewHome, which resets it.
Imports Music_Encyclopedia

''' <summary>The jobs of the Database tab, as a user runs them.</summary>
Public Class DatabaseTests

    ''' <summary>
    ''' Joins each row's first column to its second, as "Band:ready"; a file that is not a database
    ''' lists by its file name with "error".
    ''' </summary>
    Private Shared Function Listed(ByVal f As frmMain) As String()
        Return f.lvwDatabase.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & ":" & i.SubItems(1).Text).ToArray
    End Function

    <Fact>
    Sub CreatesADatabaseAndRefusesANameThatExists()
        OnUIThread(Sub()
                       NewHome()
                       NewDatabase("Band")
                       Dim f = StartProgram()
                       Dim Prompts As New List(Of String)
                       ' The typed name is refused in a second dialog, whose texts Read keeps
                       ' before cancelling; that dialog names the file in capitals though Band was
                       ' typed.
                       Answering(Sub() f.cmdCreate.PerformClick(), Type("Band", "OK"), Read(Prompts, "Cancel"))
                       Assert.Contains("File name BAND already exists.", Prompts(0))
                       Answering(Sub() f.cmdCreate.PerformClick(), Type("New Band", "OK"))
                       Assert.Equal({"Band:ready", "New Band:ready"}, Listed(f))
                       Assert.True(f.lvwDatabase.Items(1).Selected)
                       Dim Created = ReadDatabase(Path.Combine(DataFolder, "New Band.hes")).Main(0)
                       ' The new file's first Main row holds the typed name in umelec, 1 in stavba
                       ' and 413 in verze.
                       Assert.Equal({"New Band", "1", "413"}, {Created.umelec, CStr(Created.stavba), CStr(Created.verze)})
                   End Sub)
    End Sub

    <Fact>
    Sub ClosingWithAnAdminPasswordStoresTheProtectedColumnsEncrypted()
        Dim File As String = Nothing
        OnUIThread(Sub()
                       NewHome()
                       File = NewDatabase("Band")
                       Dim f = StartAndOpen("Band")
                       f.TabControl.SelectedTab = f.tbpAdmin
                       ' Ticking chkNew with a text in txtNew and pressing Save gives the database
                       ' the admin password "secret".
                       f.chkNew.Checked = True
                       f.txtNew.Text = "secret"
                       f.cmdSave.PerformClick()
                       f.TabControl.SelectedTab = f.tbpDatabase
                       ' Open pressed while a database is open closes it, so the file read next is
                       ' the one written on closing.
                       f.cmdOpen.PerformClick()
                       Assert.Equal({"Band:ready"}, Listed(f))
                       Dim Stored = ReadDatabase(File)
                       ' In the file, the artist and album differ from the typed text, so they are
                       ' stored encrypted; stavba reads 2 here and 3 after the second close.
                       Assert.NotEqual("Band", Stored.Main(0).umelec)
                       Assert.NotEqual("First", Stored.Alba(0).Album)
                       Assert.Equal(2, Stored.Main(0).stavba)
                       ' Opened again, it reads plain, with the admin locked until the password is typed.
                       OpenDatabase(f, "Band")
                       f.TabControl.SelectedTab = f.tbpAlbum
                       Assert.Equal("First", f.txtAlbum.Text)
                       f.TabControl.SelectedTab = f.tbpAdmin
                       Assert.Equal("Band", f.txtArtist.Text)
                       Assert.True(f.txtArtist.ReadOnly)
                       ' Setting the text is enough: a wrong password leaves the box locked and
                       ' the right one unlocks it, with no button pressed.
                       f.txtPass.Text = "wrong"
                       Assert.True(f.txtArtist.ReadOnly)
                       f.txtPass.Text = "secret"
                       Assert.False(f.txtArtist.ReadOnly)
                       ' Changed and closed at once again, it is raised again.
                       f.txtFounder.Text = "Another founder"
                       f.cmdSave.PerformClick()
                       f.TabControl.SelectedTab = f.tbpDatabase
                       f.cmdOpen.PerformClick()
                       Assert.Equal(3, ReadDatabase(File).Main(0).stavba)
                   End Sub)
    End Sub

    <Fact>
    Sub CopiesTheSelectedDatabase()
        OnUIThread(Sub()
                       NewHome()
                       Dim Source As String = NewDatabase("Band")
                       Dim Target As String = Path.Combine(Home, "copy.hes")
                       ' With the target removed first, equal texts can only come from the copy
                       ' just made.
                       File.Delete(Target)
                       Dim f = StartProgram()
                       f.lvwDatabase.Items(0).Selected = True
                       Answering(Sub() f.cmdCopy.PerformClick(), Type(Target, "Save"))
                       Assert.Equal(File.ReadAllText(Source), File.ReadAllText(Target))
                   End Sub)
    End Sub

    <Fact>
    Sub DeletesTheSelectedDatabase()
        OnUIThread(Sub()
                       NewHome()
                       Dim Doomed As String = NewDatabase("Band")
                       Dim f = StartProgram()
                       f.lvwDatabase.Items(0).Selected = True
                       Answering(Sub() f.cmdDel.PerformClick(), Click("Yes"))
                       Assert.False(File.Exists(Doomed))
                       Assert.Empty(Listed(f))
                   End Sub)
    End Sub

    <Fact>
    Sub AddsADatabaseFromAnotherFolderOnceAndRefusesADamagedOne()
        OnUIThread(Sub()
                       NewHome()
                       Dim Other As String = Path.Combine(Home, "elsewhere")
                       Directory.CreateDirectory(Other)
                       Dim Added As String = NewDatabase("Band", Other)
                       Dim Damaged As String = Path.Combine(Other, "Damaged.hes")
                       File.WriteAllText(Damaged, "not a database")
                       Dim f = StartProgram()
                       Answering(Sub() f.cmdAddFrom.PerformClick(), Type(Added, "Open"))
                       Assert.Equal({"Band:ready"}, Listed(f))
                       Assert.True(File.Exists(Path.Combine(DataFolder, "Band.hes")))
                       ' The same file again, and then a file of plain text, each raise a dialog
                       ' closed with OK and leave the list as it was; the reason is read from the
                       ' window's Report.
                       Answering(Sub() f.cmdAddFrom.PerformClick(), Type(Added, "Open"), Click("OK"))
                       Assert.Contains("Already exists on list", f.Report)
                       Answering(Sub() f.cmdAddFrom.PerformClick(), Type(Damaged, "Open"), Click("OK"))
                       Assert.Contains("Database file is damaged.", f.Report)
                       Assert.Equal({"Band:ready"}, Listed(f))
                   End Sub)
    End Sub

    <Fact>
    Sub MergesTheOpenDatabaseIntoTheSelectedOneWithoutDoubling()
        ' Declared outside the UI body, so the file is read after OnUIThread has disposed the
        ' windows.
        Dim Target As String = Nothing
        Dim Report As New List(Of String)
        OnUIThread(Sub()
                       NewHome()
                       NewDatabaseOfTwoAlbums("Band")
                       Target = NewDatabase("Target")
                       Dim f = StartAndOpen("Band")
                       f.lvwDatabase.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Target").Selected = True
                       Answering(Sub()
                                     f.cmdMerge.PerformClick()
                                     ' The merge is over once the tab control is enabled again and
                                     ' the progress bar hidden; waiting for that here means the
                                     ' file is complete before it is read.
                                     WaitFor(Function() f.TabControl.Enabled AndAlso Not f.pbr.Visible)
                                 End Sub, Click("Yes"), Read(Report, "OK"))
                   End Sub)
        Dim Merged = ReadDatabase(Target)
        ' Ordered before comparing, since the order of the rows in the file is not checked; each
        ' name appears once, so nothing was doubled.
        Assert.Equal({"CD-1", "CD-2"}, Merged.Alba.Cast(Of dsAlbum.AlbaRow).Select(Function(r) r.SerNum).OrderBy(Function(s) s))
        Assert.Equal({"Closing", "New Song", "Opening"}, Merged.Skladby.Cast(Of dsAlbum.SkladbyRow).Select(Function(r) r.Song).OrderBy(Function(s) s))
        Assert.Equal({"Owner One", "Owner Two"}, Merged.Owners.Cast(Of dsAlbum.OwnersRow).Select(Function(r) r.Owner).OrderBy(Function(s) s))
        Assert.Equal(2, Merged.Texty.Count)
        Assert.Equal(2, Merged.Main(0).stavba)
        ' One album added while Target ends with exactly two means one of Band's two was already
        ' there and was not copied again.
        Assert.Contains("albums added: 1", Report(0))
    End Sub

    <Fact>
    Sub SortsTheListByTheClickedColumn()
        OnUIThread(Sub()
                       NewHome()
                       NewDatabase("Beta")
                       NewDatabase("Alpha")
                       NewDatabase("Gamma")
                       ' A file that is not a database lists by its file name with the state
                       ' error.
                       File.WriteAllText(Path.Combine(DataFolder, "Aaa.hes"), "damaged")
                       Dim f = StartProgram()
                       ' Calls the list's protected OnColumnClick, as a click on the column header
                       ' does.
                       Dim ClickColumn = Sub(Column As Integer) GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lvwDatabase, {New ColumnClickEventArgs(Column)})
                       ClickColumn(0)
                       ' The first click sorts descending; Aaa.hes falls below Alpha because a
                       ' comes before l, so it is last here and first after the second click.
                       Assert.Equal({"Gamma:ready", "Beta:ready", "Alpha:ready", "Aaa.hes:error"}, Listed(f))
                       ClickColumn(0)
                       Assert.Equal({"Aaa.hes:error", "Alpha:ready", "Beta:ready", "Gamma:ready"}, Listed(f))
                       ' The damaged database, now first, has no third column: it sorts as empty.
                       ClickColumn(2)
                       ' String.Compare puts the empty text before any other, so the damaged row
                       ' ending last shows that this click sorted column 2 descending.
                       Assert.Equal("Aaa.hes:error", Listed(f).Last)
                   End Sub)
    End Sub

End Class
