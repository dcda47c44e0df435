Imports OdebratorSpace
Imports Registry = OdebratorSpace.clsNGSRegistry

''' <summary>The installer library's jobs, through Mono's registry.</summary>
Public Class InstallerTests

    ''' <summary>
    ''' The registry helpers take the hive as a number. Every test keeps its scratch keys under hive
    ''' 2, apart from the file-type keys that the tests make under hive 0.
    ''' </summary>
    Private Const CurrentUser As Integer = 2
    Private Const Key As String = "Software\OdebratorSpaceTests"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. It clears the
    ''' scratch key and both file-type keys, so a key left behind by an earlier failed test cannot
    ''' make the existence checks fail.
    ''' </summary>
    Public Sub New()
        Registry.DeleteRegKey(CurrentUser, Key)
        Registry.DeleteRegKey(0, ".hes")
        Registry.DeleteRegKey(0, "MusicEncyclopedia.setting")
    End Sub

    <Fact>
    Sub ListsTheFilesToInstall()
        ' loadFiles must run first, because sFiles is only read here and loadFiles fills it.
        modSetting.loadFiles()
        Dim Files = modSetting.sFiles
        ' Name, extension and version are joined and then trimmed. An entry with no version, such
        ' as "KoRn"+"hes"+"", gives "KoRn.hes " and then "KoRn.hes". The entry with an empty name
        ' gives ".hes".
        Assert.Equal({"Encyclopedia.exe 4.1.3", "KoRn.hes", "SOAD.hes", ".hes"}, Files.Select(Function(f) (f.Name & "." & f.Extension & " " & f.Version).Trim))
        ' These sequences follow the order of sFiles, so the last entry is the one that is both a
        ' database and only removed.
        Assert.Equal({False, True, True, True}, Files.Select(Function(f) f.Database))
        Assert.Equal({False, False, False, True}, Files.Select(Function(f) f.OnlyRemove))
    End Sub

    <Fact>
    Sub RegistersTheFileTypeSoThatAHesFileOpensTheProgramAndUnregistersIt()
        Dim Extension As String = modSetting.RegExtensions, Title As String = modSetting.appSafeName
        Registry.RegFileType(Extension, Title, "/opt/Encyclopedia.exe")
        ' The keys queried next are named after these two values, so they must come out exactly
        ' like this.
        Assert.Equal({".hes", "MusicEncyclopedia.setting"}, {Extension, Title})
        Assert.Equal("MusicEncyclopedia.setting", Registry.QueryRegValue(0, ".hes", ""))
        ' The command quotes %1, so a path with spaces arrives as one argument. The icon is index
        ' 0 of the same executable.
        Assert.Equal("/opt/Encyclopedia.exe ""%1""", Registry.QueryRegValue(0, "MusicEncyclopedia.setting\Shell\Open\Command", ""))
        Assert.Equal("/opt/Encyclopedia.exe,0", Registry.QueryRegValue(0, "MusicEncyclopedia.setting\DefaultIcon", ""))
        ' Unregistering is given the bare extension and title. The checks below expect the helper
        ' to add the dot and ".setting" itself.
        Extension = "hes" : Title = "MusicEncyclopedia"
        Registry.UnregFileType(Extension, Title)
        Assert.False(Registry.DoesRegKeyExist(0, ".hes"))
        Assert.False(Registry.DoesRegKeyExist(0, "MusicEncyclopedia.setting"))
    End Sub

    <Fact>
    Sub UnregisteringKeepsAnExtensionThatAnotherProgramHasTakenOver()
        Registry.RegFileType("hes", "MusicEncyclopedia", "/opt/Encyclopedia.exe")
        ' Pointing ".hes" at another type name plays the part of another program taking the
        ' extension over.
        Registry.CreateValue(0, ".hes", "", "Other.setting")
        Registry.UnregFileType("hes", "MusicEncyclopedia")
        ' Only this program's type key goes. The extension key stays because its default no longer
        ' names this type.
        Assert.Equal("Other.setting", Registry.QueryRegValue(0, ".hes", ""))
        Assert.False(Registry.DoesRegKeyExist(0, "MusicEncyclopedia.setting"))
    End Sub

    <Fact>
    Sub TheRegistryHelpersKeepTheirRulesForMissingKeysAndEmptyNames()
        ' A missing key: no key, an empty value rather than the default, nothing to delete.
        Assert.False(Registry.DoesRegKeyExist(CurrentUser, Key))
        ' For a missing key the result is "" and not the passed default. Further down, a missing
        ' value under an existing key does return the default.
        Assert.Equal("", Registry.QueryRegValue(CurrentUser, Key, "Name", "default"))
        Assert.False(Registry.DeleteRegKey(CurrentUser, Key))
        ' Listing a missing key gives an array holding one Nothing, not an empty array.
        Assert.Equal({Nothing}, Registry.QueryRegNames(CurrentUser, Key))
        Assert.Equal({Nothing}, Registry.QueryRegKeys(CurrentUser, Key))
        ' A key that the registry refuses to make is not reported as made, by the program's own
        ' copy of the helpers either.
        Assert.False(Music_Encyclopedia.clsNGSRegistry.CreateRegKey(CurrentUser, New String("x"c, 300)))
        ' CreateValue makes the missing key; a missing value of an existing key gives the default.
        Assert.True(Registry.CreateValue(CurrentUser, Key & "\Inner", "Path", "C:\App\Enc.exe"))
        Assert.Equal("default", Registry.QueryRegValue(CurrentUser, Key & "\Inner", "Other", "default"))
        ' LCase makes the check pass whatever case the registry returns the subkey name in.
        Assert.Equal("inner", LCase(Registry.QueryRegKeys(CurrentUser, Key).Single))
        ' FindRegValue searches the key's values by their data and returns the matching value's
        ' name. Lowercase "enc.exe" finds "Path", whose data is "C:\App\Enc.exe", so case is
        ' ignored and the whole data need not match. No match gives "".
        Assert.Equal("Path", Registry.FindRegValue(CurrentUser, Key & "\Inner", "enc.exe"))
        Assert.Equal("", Registry.FindRegValue(CurrentUser, Key & "\Inner", "other.exe"))
        ' An empty value name is refused; a missing value still counts as deleted.
        Assert.False(Registry.DeleteValue(CurrentUser, Key & "\Inner", ""))
        ' Deleting a value that does not exist still returns True.
        Assert.True(Registry.DeleteValue(CurrentUser, Key & "\Inner", "Missing"))
        Assert.True(Registry.DeleteValue(CurrentUser, Key & "\Inner", "Path"))
        Assert.Empty(Registry.QueryRegNames(CurrentUser, Key & "\Inner"))
        ' A key with subkeys is deleted whole.
        Assert.True(Registry.DeleteRegKey(CurrentUser, Key))
        Assert.False(Registry.DoesRegKeyExist(CurrentUser, Key & "\Inner"))
    End Sub

    <Fact>
    Sub UninstallClearsTheLanguageThatTheEncyclopediaSaved()
        ' These are the same application, section and key under which the harness saves the
        ' language.
        SaveSetting("MusicEncyclopedia", "Setting", "Language", "Czech")
        modSetting.AddToUninstall()
        Assert.Equal("", GetSetting("MusicEncyclopedia", "Setting", "Language", ""))
    End Sub

End Class
