' Wraps the Microsoft.Win32 registry classes in helpers that pick a hive by an Integer index and
' then open, create, read, search or delete one subkey path or value under it. Every public
' function starts from GetRegKey and opens the subkey itself. Each function closes that subkey
' before it returns, so no subkey handle is kept between calls. Most failures are caught and
' returned as False, an empty string or a one-element array rather than thrown. CreateValue relies
' on DoesRegKeyExist and CreateRegKey to make a missing key before it writes.
Imports Microsoft.Win32
Module clsNGSRegistry

    Public Const HKEY_CLASSES_ROOT As Integer = 0

    ''' <summary>
    ''' Maps a hive index to its root key: 0 classes root, 1 current config, 2 current user, 3 dyn
    ''' data, 4 local machine, 5 performance data, 6 users. Any other number falls back to local
    ''' machine.
    ''' </summary>
    Private Function GetRegKey(ByVal lngRoot As Integer) As RegistryKey
        Select Case lngRoot
            Case 0
                Return Registry.ClassesRoot
            Case 1
                Return Registry.CurrentConfig
            Case 2
                Return Registry.CurrentUser
            Case 3
                Return Registry.DynData
            Case 4
                Return Registry.LocalMachine
            Case 5
                Return Registry.PerformanceData
            Case 6
                Return Registry.Users
            Case Else
                Return Registry.LocalMachine
        End Select

    End Function
    Public Function DoesRegKeyExist(ByVal lngRootKey As Integer, ByVal strKey As String) As Boolean
        Dim MRK As RegistryKey = GetRegKey(lngRootKey)
        Try
            ' Opened read-only. A missing path gives Nothing, and a caught access or argument
            ' error also counts as absent, so False does not tell the two apart.
            MRK = MRK.OpenSubKey(strKey, False)
        Catch
            MRK = Nothing
        End Try
        If MRK Is Nothing Then
            DoesRegKeyExist = False
        Else
            DoesRegKeyExist = True
        End If
        If MRK IsNot Nothing Then
            MRK.Close()
            MRK = Nothing
        End If
    End Function
    Public Function CreateRegKey(ByVal lngrootkey As Integer, ByVal strKey As String) As Boolean
        Dim Reg As RegistryKey = GetRegKey(lngrootkey)
        Try
            ' CreateSubKey opens the key if it already exists, so True also covers an existing
            ' key. Missing intermediate keys in the path are created along the way.
            Reg = Reg.CreateSubKey(strKey)
        Catch
            Reg = Nothing
        End Try

        If Reg Is Nothing Then
            CreateRegKey = False
        Else
            CreateRegKey = True
            Reg.Close()
            Reg = Nothing
        End If

    End Function
    Public Function CreateValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String, ByVal objVal As String) As Boolean
        Dim rk As RegistryKey

        ' Exit Function here leaves the result at its default, False.
        If Not DoesRegKeyExist(lngrootkey, strKey) Then
            If Not CreateRegKey(lngrootkey, strKey) Then Exit Function
        End If

        rk = GetRegKey(lngrootkey)
        Try
            ' Reopened writable because CreateRegKey closed its own handle. The value is stored as
            ' a string and flushed before closing.
            rk = rk.OpenSubKey(strKey, True)
        Catch
            CreateValue = False
            rk = Nothing
        End Try

        If rk IsNot Nothing Then
            rk.SetValue(strValName, objVal)
            rk.Flush()
            CreateValue = True
            rk.Close()
            rk = Nothing
        Else
            CreateValue = False
        End If
    End Function
    Public Function DeleteRegKey(ByVal lngrootkey As Integer, ByVal strKey As String, Optional ByVal bRecursive As Boolean = False) As Boolean
        If Not DoesRegKeyExist(lngrootkey, strKey) Then Return False
        Dim rk As RegistryKey = GetRegKey(lngrootkey)
        ' The key opened to count its subkeys is closed before it is deleted.
        Dim sk As RegistryKey = rk.OpenSubKey(strKey)
        Dim iSubKeys As Integer = sk.SubKeyCount
        sk.Close()
        ' DeleteSubKey throws on a key that has children, so a key with subkeys goes through
        ' DeleteSubKeyTree instead.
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
        ' An empty name is refused up front. After that the result is True even when the key is
        ' missing or the delete throws, because the empty catch swallows the error.
        If strValName = "" Then Return False

        Dim rk As RegistryKey = GetRegKey(lngrootkey)
        Try
            rk = rk.OpenSubKey(strKey, True)
            If rk IsNot Nothing Then
                rk.DeleteValue(strValName)
                rk.Flush()
                rk.Close()
                rk = Nothing
            End If
        Catch
        End Try
        Return True
    End Function
    Public Function QueryRegValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String, Optional ByVal objDefault As String = "") As String
        Dim rk As RegistryKey = GetRegKey(lngrootkey)
        Try
            rk = rk.OpenSubKey(strKey)
            ' A missing key returns an empty string, not objDefault. objDefault only covers a
            ' missing value inside an existing key.
            If rk Is Nothing Then Return ""
            QueryRegValue = rk.GetValue(strValName, objDefault)
            rk.Close()
            rk = Nothing
        Catch
            QueryRegValue = ""
        End Try

    End Function
    Public Function QueryRegNames(ByVal lngrootkey As Integer, ByVal strKey As String) As String()
        ' sAry(0) is a one-element array holding Nothing. It is returned when the key is missing
        ' or reading fails, so callers get a non-empty array in that case.
        Dim sAry(0) As String
        Dim rk As RegistryKey = GetRegKey(lngrootkey)
        Try
            rk = rk.OpenSubKey(strKey)
            If rk Is Nothing Then Return sAry
            QueryRegNames = rk.GetValueNames
            rk.Close()
        Catch
            QueryRegNames = sAry
        End Try
    End Function
    Public Function QueryRegKeys(ByVal lngrootkey As Integer, ByVal strKey As String) As String()
        Dim sAry(0) As String
        Dim rk As RegistryKey = GetRegKey(lngrootkey)
        Try
            rk = rk.OpenSubKey(strKey)
            If rk Is Nothing Then Return sAry
            QueryRegKeys = rk.GetSubKeyNames
            rk.Close()
        Catch
            QueryRegKeys = sAry
        End Try
    End Function
    Public Function FindRegValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strVal As String) As String
        Dim rk As RegistryKey = GetRegKey(lngrootkey)
        Dim sName As String
        FindRegValue = ""
        Try
            rk = rk.OpenSubKey(strKey)
            If rk Is Nothing Then Exit Function
            For Each sName In rk.GetValueNames
                Dim sVal As String = ""
                ' Matches a case-insensitive substring of the value data, not of the name, and
                ' returns the first matching name in enumeration order. For example, searching
                ' "mp3" finds a value whose data is "C:\Player\MP3.exe".
                If LCase(rk.GetValue(sName, sVal).ToString).Contains(LCase(strVal)) Then
                    FindRegValue = sName
                    Exit For
                End If
            Next
            rk.Close()
            rk = Nothing
        Catch
        End Try
    End Function
End Module
