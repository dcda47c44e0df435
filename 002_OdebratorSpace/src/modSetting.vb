''' <summary>
''' Holds the installer's fixed settings: product names, the default install folder, shortcut and
''' launch switches, the required framework version and the extension to register. loadFiles fills
''' the four-entry sFiles table and must run before anything reads it. AddToUninstall clears the
''' settings the application saved through the VB settings functions.
''' </summary>
Module modSetting

    Public appName As String = "Music Encyclopedia"
    Public appSafeName As String = "MusicEncyclopedia"
    Public zjsEML As String = "mailto:contact@music-software.example"
    Public sURL As String = "http://www.music-software.example"
    Public sAuthor As String = "John Smith"
    Public sCompany As String = "SampleSoft"
    Public appCZ As String = "encyklopedie: KoRn, System Of A Down"
    Public appEN As String = "encyclopedia: KoRn, System Of A Down"

    Public defLge As Boolean = True
    Public autoLge As Boolean = True

    Public defPge As Integer = 1
    ''' <summary>
    ''' Module fields initialize in declaration order, so sCompany is already set here, and the
    ''' result is the Program Files folder with the company folder appended.
    ''' </summary>
    Public defDir As String = String.Concat(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "\", sCompany)
    Public autoEndPage As Boolean = False

    Public MenuShortcut As Boolean = True
    Public DesktopShortcut As Boolean = False

    Public RunProgram As Boolean = True
    Public actLnk As Boolean = True

    Public verFramework As String = "2.0"
    Public verSQL As String = ""

    Public RegExtensions As String = "hes"
    Structure mySourceFiles
        Dim Name As String
        Dim Extension As String
        Dim Version As String
        Dim Size As Long

        Dim Folder As String
        Dim Destination As String

        Dim OnlyRemove As Boolean
        Dim Database As Boolean
    End Structure

    ''' <summary>
    ''' Bound 3 gives four entries, indices 0 to 3, and until loadFiles runs every field keeps its
    ''' default of Nothing, 0 or False.
    ''' </summary>
    Public sFiles(3) As mySourceFiles

    Public Sub loadFiles()
        Dim i As Integer

        ' encyklopedie
        i = 0
        With sFiles(i)
            .Name = "Encyclopedia"
            .Extension = "exe"
            .Version = "4.1.3"
            .Size = 476
        End With

        ' databaze KoRn
        i = 1
        With sFiles(i)
            .Name = "KoRn"
            .Extension = "hes"
            .Size = 1440
            .Database = True
        End With

        ' databaze SOAD
        i = 2
        With sFiles(i)
            .Name = "SOAD"
            .Extension = "hes"
            .Size = 634
            .Database = True
        End With

        ' do-deinstalace-databaze ... jen do uninstallu
        i = 3
        ' Unlike the other three entries, this one has an empty Name and sets OnlyRemove.
        With sFiles(i)
            .Name = ""
            .Extension = "hes"
            .OnlyRemove = True
            .Database = True
        End With
    End Sub

    Public Sub AddToInstall()
    End Sub

    Public Sub AddToUninstall()
        ' Given only an application name, DeleteSetting removes that application's whole section
        ' of saved settings, and this literal matches appSafeName.
        DeleteSetting("MusicEncyclopedia")
    End Sub

End Module
