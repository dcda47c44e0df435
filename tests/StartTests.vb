Imports Music_Encyclopedia

Public Class StartTests

    <Fact>
    Sub StartsWithAnEmptyDataFolderAndClosesCleanly()
        ' Every test runs its steps inside OnUIThread, and NewHome comes first so that the program
        ' starts against the data folder the test prepares.
        OnUIThread(Sub()
                       NewHome()
                       Dim f = StartProgram()
                       Assert.True(f.Visible)
                       ' With no database file in the data folder, the list stays empty and the
                       ' info label asks for a database to be created.
                       Assert.Equal(0, f.lvwDatabase.Items.Count)
                       Assert.Equal("...click CREATE database", f.lblInfo.Text)
                       f.Close()
                       Assert.True(f.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Sub ADatabaseWhoseDateCannotBeReadIsReported()
        OnUIThread(Sub()
                       NewHome()
                       ' The zalozeno element holds text that no date parser accepts, so the start
                       ' cannot read this database's date.
                       File.WriteAllText(Path.Combine(DataFolder, "Undated.hes"), "<dsAlbum><Main><zalozeno>someday</zalozeno></Main></dsAlbum>")
                       ' The search stops at it with a message to click away.
                       Dim f As frmMain = Nothing
                       ' The message box shown during the start is answered with OK. f is assigned
                       ' inside the lambda, so it holds the form only after StartProgram returns.
                       Answering(Sub() f = StartProgram(), Click("OK"))
                       Assert.Equal(0, f.lvwDatabase.Items.Count)
                   End Sub)
    End Sub

    <Fact>
    Sub ListsTheDatabasesOfTheDataFolderInTheSavedLanguage()
        OnUIThread(Sub()
                       NewHome("Czech")
                       NewDatabase("Band")
                       Dim f = StartProgram()
                       ' The tab caption comes in Czech because NewHome was given "Czech".
                       Assert.Equal("Databáze", f.tbpDatabase.Text)
                       Dim Item = f.lvwDatabase.Items.Cast(Of ListViewItem).Single
                       ' Only columns 0, 1, 2 and 4 are compared; column 3 is left unchecked.
                       Assert.Equal({"Band", "ready", "1", "Founder of Band"}, {Item.Text, Item.SubItems(1).Text, Item.SubItems(2).Text, Item.SubItems(4).Text})
                   End Sub)
    End Sub

End Class
