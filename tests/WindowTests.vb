Imports System.IO.MemoryMappedFiles
Imports Music_Encyclopedia

''' <summary>The jobs reached through the main window's own events.</summary>
Public Class WindowTests

    <Fact>
    Sub ListsTheDatabaseGivenOnTheCommandLineFromItsFolder()
        OnUIThread(Sub()
                       NewHome()
                       ' This database goes to DataFolder, the default folder of NewDatabase, and
                       ' must not appear in the list.
                       NewDatabase("Here")
                       Dim Other As String = Path.Combine(Home, "elsewhere")
                       Directory.CreateDirectory(Other)
                       ' As Load takes it from the command line.
                       modMain.CLdBase = NewDatabase("There", Other)
                       Dim f = StartProgram()
                       ' Only "There" is expected, so the list comes from the folder of the
                       ' command-line database and not from DataFolder, where "Here" was written.
                       Assert.Equal({"There"}, f.lvwDatabase.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   End Sub)
    End Sub

    <Fact>
    Sub AnotherProgramClosesTheRunningEncyclopediaThroughSharedMemory()
        NewHome()
        ' The test relies on the running program opening this same temporary file as its channel,
        ' so the test and the program meet through a fixed name.
        Dim Channel As String = Path.Combine(Path.GetTempPath(), "ZJS.shm")
        Dim Message As Byte() = Text.Encoding.UTF8.GetBytes("ZJS:Encyclopedia:EXIT")
        ' The file is created as 1024 zero bytes before the program starts, so the program finds
        ' an empty channel, and the message written later fits at offset 0.
        File.WriteAllBytes(Channel, New Byte(1023) {})
        ' Both paths are quoted so that spaces in them stay single arguments, and redirecting
        ' standard error requires UseShellExecute to be False.
        Dim Program As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Encyclopedia.exe") & """ """ & NewDatabase("Band") & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        Using Running As Process = Process.Start(Program)
            ' The eight seconds give the process time to start under mono and open the channel
            ' before the message arrives.
            Threading.Thread.Sleep(8000)
            ' If the program has already died, its standard error becomes the failure message.
            Assert.False(Running.HasExited, If(Running.HasExited, Running.StandardError.ReadToEnd, ""))
            Using Memory = MemoryMappedFile.CreateFromFile(Channel, FileMode.Open), View = Memory.CreateViewAccessor()
                ' The bytes go into the file through a memory map rather than a plain write, the
                ' same way the running program shares it.
                View.WriteArray(0, Message, 0, Message.Length)
            End Using
            ' WaitForExit returns False if the program is still running after 15 seconds.
            Assert.True(Running.WaitForExit(15000))
        End Using
        ' The message went with the program that it closed: the next start stays open.
        OnUIThread(Sub()
                       Dim f = StartProgram()
                       Dim Later As Date = Now.AddSeconds(3)
                       WaitFor(Function() Now > Later)
                       Assert.False(f.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Sub ClosingTheWindowSavesTheOpenChangedDatabase()
        ' The path is kept outside the lambda so that the database can be read back after the
        ' window has closed.
        Dim File As String = Nothing
        OnUIThread(Sub()
                       NewHome()
                       File = NewDatabase("Band")
                       Dim f = StartAndOpen("Band")
                       f.TabControl.SelectedTab = f.tbpAdmin
                       f.txtFounder.Text = "Someone Else"
                       f.cmdSave.PerformClick()
                       f.Close()
                   End Sub)
        Dim Saved = ReadDatabase(File).Main(0)
        Assert.Equal("Someone Else", Saved.zakladatel)
        ' Starting from a database written by NewDatabase, the test expects stavba to be 2 after
        ' this one save.
        Assert.Equal(2, Saved.stavba)
    End Sub

    <Fact>
    Sub PlayStartsThePlayerOfTheAdminTabWithTheSongsFile()
        OnUIThread(Sub()
                       NewHome()
                       Dim Player As String = HostStandIn("player")
                       Dim Song As String = Path.Combine(Home, "opening.ogg")
                       Using ds = ReadDatabase(NewDatabase("Band"))
                           ' The player is stored as a command with its path in double quotes.
                           ds.Main(0).prehravac = """" & Player & """"
                           ds.Skladby(0).Music = Song
                           ' This overwrites the Band.hes that NewDatabase wrote, because
                           ' DataFolder is its default folder.
                           ds.WriteXml(Path.Combine(DataFolder, "Band.hes"))
                       End Using
                       Dim f = StartAndOpen("Band")
                       f.TabControl.SelectedTab = f.tbpAlbum
                       f.tbcAlbum.SelectedTab = f.tbpSongs
                       f.cmdPlayS.PerformClick()
                       Assert.Equal(Song, HostArguments("player"))
                   End Sub)
    End Sub

    <Fact>
    Sub GoOpensTheOwnersContactLink()
        OnUIThread(Sub()
                       NewHome()
                       LinkStandIn("http://www.owner.example")
                       NewDatabase("Band")
                       Dim f = StartAndOpen("Band")
                       f.TabControl.SelectedTab = f.tbpAlbum
                       f.tbcAlbum.SelectedTab = f.tbpOwners
                       f.cmdGoO.PerformClick()
                       Assert.Equal("", HostArguments("http://www.owner.example"))
                   End Sub)
    End Sub

    <Fact>
    Sub OneWheelNotchOverTheMembersOrTheArticlesMovesOneRow()
        OnUIThread(Sub()
                       NewHome()
                       Using ds = ReadDatabase(NewDatabase("Band"))
                           For Each Name As String In {"Two", "Three"}
                               ds.Members.AddMembersRow(New Date(1970, 1, 1), "Town", "", True, "drums", "", "Member " & Name, Nothing, "single")
                               ds.Biography.AddBiographyRow("Text", Name)
                           Next
                           ds.WriteXml(Path.Combine(DataFolder, "Band.hes"))
                       End Using
                       Dim f = StartAndOpen("Band")
                       ' Both tables are cast to DataTable so that the two anonymous objects have
                       ' the same type and form one array.
                       For Each Shown In {New With {.Tab = f.tbpBand, .Grid = f.dgMembers, .Table = CType(f.DsEncyklopedie.Members, DataTable)},
                                          New With {.Tab = f.tbpBio, .Grid = f.dgBio, .Table = CType(f.DsEncyklopedie.Biography, DataTable)}}
                           f.TabControl.SelectedTab = Shown.Tab
                           ' A notch down, as the wheel sends it to the grid under the mouse.
                           Dim Notch As Message = Message.Create(Shown.Grid.Handle, &H20A, New IntPtr(-120 << 16), IntPtr.Zero)
                           ' WndProc is protected, so it is reached through reflection. The
                           ' message is WM_MOUSEWHEEL, and -120 in the high word of wParam is one
                           ' notch toward the user.
                           Shown.Grid.GetType().GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Shown.Grid, {Notch})
                           ' Each table holds three rows, "One" from NewDatabase plus "Two" and
                           ' "Three", so a one-notch move from the first row gives position 1.
                           Assert.Equal(1, f.BindingContext(Shown.Table).Position)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Sub ChangingTheLanguageRewritesTheCaptions()
        OnUIThread(Sub()
                       ' Starting in English makes the switch to Czech visible in the caption.
                       NewHome("English")
                       Dim f = StartProgram()
                       f.TabControl.SelectedTab = f.tbpAbout
                       Answering(Sub() ClickOn(f.llbLingua), Click("Česky"))
                       Assert.Equal("  Vyrobil", f.tbpAbout.Text)
                       ' Besides rewriting the captions, the choice is kept in the settings store
                       ' that GetSetting reads.
                       Assert.Equal("Czech", GetSetting("MusicEncyclopedia", "Setting", "Language"))
                   End Sub)
    End Sub

End Class
