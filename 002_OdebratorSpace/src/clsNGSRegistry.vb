Imports Microsoft.Win32

Module clsNGSRegistry

    ' Registry locations.
    Public Const coRegPathRun As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    ' Constants for changing file associations
    Public Const SHCNE_ASSOCCHANGED As Integer = &H8000000
    Public Const SHCNF_FLUSH As Short = &H1000S

    Declare Sub SHChangeNotify Lib "shell32.dll" _
          (ByVal wEventId As Integer,
           ByVal uFlags As Integer,
           ByRef dwItem1 As Integer,
           ByRef dwItem2 As Integer)

    ''' <summary>
    ''' Maps the root index to a hive: 0 ClassesRoot, 1 CurrentConfig, 2 CurrentUser, 3 DynData, 4
    ''' LocalMachine, 5 PerformanceData, 6 Users. Any other value falls back to LocalMachine. The
    ''' file association routines pass 0 to work under ClassesRoot.
    ''' </summary>
    Private Function GetRegKey(ByVal lngRoot As Integer) As RegistryKey
        Dim rk As RegistryKey
        Select Case lngRoot
            Case 0
                rk = Registry.ClassesRoot
            Case 1
                rk = Registry.CurrentConfig
            Case 2
                rk = Registry.CurrentUser
            Case 3
                rk = Registry.DynData
            Case 4
                rk = Registry.LocalMachine
            Case 5
                rk = Registry.PerformanceData
            Case 6
                rk = Registry.Users
            Case Else
                rk = Registry.LocalMachine
        End Select

        GetRegKey = rk

    End Function

    Public Function DoesRegKeyExist(ByVal lngRootKey As Integer, ByVal strKey As String) As Boolean
        ' Checks to see if a key exists.
        Dim rk As RegistryKey
        Dim bReturn As Boolean

        rk = GetRegKey(lngRootKey)

        Try
            ' OpenSubKey returns Nothing for a missing key, which is reported as False; the key is
            ' opened read-only and closed again.
            rk = rk.OpenSubKey(strKey, False)
        Catch
            rk = Nothing
        End Try

        If rk Is Nothing Then
            bReturn = False
        Else
            bReturn = True
        End If

        If Not (rk Is Nothing) Then
            rk.Close()
            rk = Nothing
        End If

        Return bReturn

    End Function
    ''' <summary>
    ''' CreateSubKey also opens a key that already exists, so an existing key counts as success.
    ''' Only an exception or a Nothing result gives False.
    ''' </summary>
    Public Function CreateRegKey(ByVal lngrootkey As Integer, ByVal strKey As String) As Boolean
        ' This function creates a registry key. The function returns True or False depending 
        ' upon success or failure. If the key already exists the function does nothing.

        Dim rk As RegistryKey
        Dim sky As RegistryKey

        rk = GetRegKey(lngrootkey)

        sky = Nothing

        Try
            sky = rk.CreateSubKey(strKey)
        Catch
        End Try

        If sky Is Nothing Then
            CreateRegKey = False
        Else
            CreateRegKey = True
            sky.Close()
            sky = Nothing
        End If

    End Function

    ''' <summary>
    ''' A missing key is created first; if that fails the function exits with its default result of
    ''' False. Because objVal is a String, the value is always written as a string value.
    ''' </summary>
    Public Function CreateValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String, ByVal objVal As String) As Boolean
        ' This function creates a value. It returns True or False depending upon success of failure.

        Dim rk As RegistryKey
        Dim sky As RegistryKey

        If Not DoesRegKeyExist(lngrootkey, strKey) Then
            If CreateRegKey(lngrootkey, strKey) = False Then
                Exit Function
            End If
        End If

        rk = GetRegKey(lngrootkey)
        sky = Nothing

        Try
            sky = rk.OpenSubKey(strKey, True)
        Catch
            CreateValue = False
        End Try

        If Not sky Is Nothing Then
            sky.SetValue(strValName, objVal)
            ' Flush writes the change to the registry before the key is closed.
            sky.Flush()
            CreateValue = True
            sky.Close()
            sky = Nothing
        Else
            CreateValue = False
        End If

    End Function

    ''' <summary>
    ''' A key that does not exist gives False, and nothing is deleted.
    ''' </summary>
    Public Function DeleteRegKey(ByVal lngrootkey As Integer, ByVal strKey As String, Optional ByVal bRecursive As Boolean = False) As Boolean
        ' This function is used to delete a registry key.

        Dim rk As RegistryKey

        'If the key does not exist, set an error and exit
        If Not DoesRegKeyExist(lngrootkey, strKey) Then
            DeleteRegKey = False
            Exit Function
        End If

        rk = GetRegKey(lngrootkey)

        ' DeleteSubKey throws when the key still has subkeys, so a key with children is removed
        ' with DeleteSubKeyTree. The key opened to count them is closed before it is deleted.
        Dim sky As RegistryKey = rk.OpenSubKey(strKey)
        Dim iSubKeys As Integer = sky.SubKeyCount
        sky.Close()
        If iSubKeys > 0 Then
            rk.DeleteSubKeyTree(strKey)
        Else
            rk.DeleteSubKey(strKey)
        End If

        rk.Close()
        rk = Nothing
        DeleteRegKey = True

    End Function

    Public Function DeleteValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String) As Boolean
        ' This function deletes a specific value. 

        Dim rk As RegistryKey
        Dim sky As RegistryKey

        ' An empty name would address the key's default value, so it is rejected here. This is the
        ' only case that returns False.
        If strValName = "" Then
            DeleteValue = False
            Exit Function
        End If

        rk = GetRegKey(lngrootkey)

        Try
            sky = rk.OpenSubKey(strKey, True)
            If Not sky Is Nothing Then
                sky.DeleteValue(strValName)
                sky.Flush()
                sky.Close()
                sky = Nothing
            End If
        Catch
        End Try

        ' A missing key, a missing value or an exception while deleting still returns True.
        DeleteValue = True

    End Function

    ''' <summary>
    ''' A missing key or any exception returns an empty string, not objDefault. objDefault is used
    ''' only when the key exists but the value does not. An empty strValName reads the key's default
    ''' value.
    ''' </summary>
    Public Function QueryRegValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String, Optional ByVal objDefault As String = "") As String
        ' This function is used to return a value. It should be used to check to see
        ' if a value value exists as the default is used to specify a default value
        ' if the value does not exist. 

        Dim rk As RegistryKey
        Dim sky As RegistryKey

        rk = GetRegKey(lngrootkey)

        Try
            sky = rk.OpenSubKey(strKey)
            If sky Is Nothing Then
                QueryRegValue = ""
                Exit Function
            Else
                QueryRegValue = sky.GetValue(strValName, objDefault)
                sky.Close()
                sky = Nothing
            End If


        Catch
            QueryRegValue = ""
        End Try

    End Function

    ''' <summary>
    ''' A missing key or an exception returns a one-element array holding Nothing, not an empty
    ''' array.
    ''' </summary>
    Public Function QueryRegNames(ByVal lngrootkey As Integer, ByVal strKey As String) As String()
        ' This function returns all of the value names under a given registry key. 

        Dim rk As RegistryKey
        Dim sky As RegistryKey
        Dim sValNameList As String()

        rk = GetRegKey(lngrootkey)

        ReDim sValNameList(0)

        Try
            sky = rk.OpenSubKey(strKey)
            If sky Is Nothing Then
                QueryRegNames = sValNameList
                Exit Function
            Else
                sValNameList = sky.GetValueNames()
                QueryRegNames = sValNameList
                sky.Close()
            End If
        Catch
            QueryRegNames = sValNameList
        End Try

    End Function

    ''' <summary>
    ''' This has the same fallback as QueryRegNames: a one-element array holding Nothing.
    ''' </summary>
    Public Function QueryRegKeys(ByVal lngrootkey As Integer, ByVal strKey As String) As String()
        ' This function returns a list of sub keys under the given key.

        Dim rk As RegistryKey
        Dim sky As RegistryKey
        Dim sKeyList As String()

        rk = GetRegKey(lngrootkey)

        ReDim sKeyList(0)

        Try
            sky = rk.OpenSubKey(strKey)
            If sky Is Nothing Then
                QueryRegKeys = sKeyList
                Exit Function
            Else
                sKeyList = sky.GetSubKeyNames()
                QueryRegKeys = sKeyList
                sky.Close()
            End If
        Catch
            QueryRegKeys = sKeyList
        End Try

    End Function

    ''' <summary>
    ''' Returns the name of the first value whose data contains strVal, ignoring case. For example,
    ''' data "C:\App\Enc.exe" matches strVal "enc.exe". Returns an empty string when nothing matches
    ''' or the key is missing.
    ''' </summary>
    Public Function FindRegValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strVal As String) As String
        Dim rk As RegistryKey
        Dim sky As RegistryKey
        Dim sKey As String

        rk = GetRegKey(lngrootkey)
        FindRegValue = ""
        Try
            sky = rk.OpenSubKey(strKey)
            If sky Is Nothing Then
                Exit Function
            End If

            For Each sKey In sky.GetValueNames
                If LCase(sky.GetValue(sKey, "").ToString).Contains(LCase(strVal)) Then
                    FindRegValue = sKey
                    Exit For
                End If
            Next

            sky.Close()
            sky = Nothing
        Catch
        End Try

    End Function

    ''' <summary>
    ''' Extension and Title are ByRef, so the caller's variables change: "hes" becomes ".hes" and
    ''' "X" becomes "X.setting". The quoted "%1" passes a path with spaces as one argument. ",0"
    ''' selects the first icon in the file.
    ''' </summary>
    Public Sub RegFileType(ByRef Extension As String, ByRef Title As String, ByRef FullFileName As String)
        If Extension <> "" Then
            If Left$(Extension, 1) <> "." Then
                Extension = "." & Extension
            End If

            Title = Title & ".setting"

            CreateValue(0, Extension, "", Title)
            CreateValue(0, Title & "\Shell\Open\Command", "", FullFileName & " ""%1""")
            CreateValue(0, Title & "\DefaultIcon", "", FullFileName & ",0")

            ' Notify the association change to Windows
            SHChangeNotify(SHCNE_ASSOCCHANGED, SHCNF_FLUSH, 0, 0)
        End If
    End Sub

    Public Sub UnregFileType(ByRef Extension As String, ByRef Title As String)
        If Extension <> "" Then
            If Left$(Extension, 1) <> "." Then
                Extension = "." & Extension
            End If

            Title = Title & ".setting"

            ' The extension is released only while it still points to this type, so an association
            ' taken over by another program is kept.
            If QueryRegValue(0, Extension, "") = Title Then
                DeleteRegKey(0, Extension)
            End If
            DeleteRegKey(0, Title)

            ' Notify the association change to Windows
            SHChangeNotify(SHCNE_ASSOCCHANGED, SHCNF_FLUSH, 0, 0)
        End If
    End Sub

End Module
