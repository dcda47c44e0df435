''' <summary>
''' The host installer's part, and no more: lists the files to install, registers the .hes file
''' type for the program, shows the open command it registered, unregisters it and clears the
''' program's saved settings. The program's path is the first argument.
''' </summary>
Module Installer

    Sub Main(ByVal Args As String())
        Dim Program As String = If(Args.Length > 0, IO.Path.GetFullPath(Args(0)), "Encyclopedia.exe")

        loadFiles()
        For Each File As mySourceFiles In sFiles
            Console.WriteLine("file: {0}.{1} {2}{3}", File.Name, File.Extension, File.Version, If(File.OnlyRemove, " (removed on uninstall)", ""))
        Next

        ' RegFileType and UnregFileType change the variables they are given, so each gets copies.
        Dim Extension As String = RegExtensions, Title As String = appSafeName
        RegFileType(Extension, Title, Program)
        Console.WriteLine("{0} opens with: {1}", Extension, QueryRegValue(0, Title & "\Shell\Open\Command", ""))

        Extension = RegExtensions : Title = appSafeName
        UnregFileType(Extension, Title)
        Console.WriteLine("{0} registered: {1}", Extension, DoesRegKeyExist(0, Extension))

        ' DeleteSetting throws when the program has saved nothing, so only saved settings are cleared.
        Console.WriteLine("saved language: '{0}'", GetSetting("MusicEncyclopedia", "Setting", "Language", ""))
        If GetAllSettings("MusicEncyclopedia", "Setting") IsNot Nothing Then AddToUninstall()
        Console.WriteLine("saved language after uninstall: '{0}'", GetSetting("MusicEncyclopedia", "Setting", "Language", ""))
    End Sub

End Module
