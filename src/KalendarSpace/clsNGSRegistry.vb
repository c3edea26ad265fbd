Imports Microsoft.Win32
Namespace KalendarSpace
''' <summary>
''' Wraps Microsoft.Win32 registry access behind functions that take an integer selecting a root
''' hive and a subkey path. Every public function starts from GetRegKey, opens or creates the
''' subkey, does one operation and closes the handle it opened. Most failures are caught and
''' reported as False, an empty string or a one-slot array, so callers cannot tell a missing key
''' from an access error. CreateValue and DeleteRegKey call DoesRegKeyExist first, and CreateValue
''' also calls CreateRegKey, so these helpers are also the building blocks of the others.
''' </summary>
Module clsNGSRegistry
#Region "Klic"
    ''' <summary>
    ''' Maps 0, 1, 2, 3, 5 and 6 to fixed hives; any other number falls to Case Else, so 4 or -1
    ''' selects LocalMachine.
    ''' </summary>
    Private Function GetRegKey(ByVal lngRoot As Integer) As RegistryKey
        '--- vrati objekt klice v zvolenem hlavnim klici
        Select Case lngRoot
            Case 0
                GetRegKey = Registry.ClassesRoot
            Case 1
                GetRegKey = Registry.CurrentConfig
            Case 2
                GetRegKey = Registry.CurrentUser
            Case 3
                GetRegKey = Registry.DynData
            Case 5
                GetRegKey = Registry.PerformanceData
            Case 6
                GetRegKey = Registry.Users
            Case Else
                GetRegKey = Registry.LocalMachine
        End Select
    End Function

    Public Function DoesRegKeyExist(ByVal lngRootKey As Integer, ByVal strKey As String) As Boolean
        '--- zjisti, jestli dany klic existuje
        Dim regKey As RegistryKey
        Dim bolOpened As Boolean

        ' The path is opened read-only, and any exception, such as a permission error, is treated
        ' the same as a missing key.
        regKey = GetRegKey(lngRootKey)
        Try
            regKey = regKey.OpenSubKey(strKey, False)
        Catch
            regKey = Nothing
        End Try
        If regKey Is Nothing Then
            bolOpened = False
        Else
            bolOpened = True
        End If

        ' Only the opened subkey is closed; the root hive object returned by GetRegKey is shared
        ' and left open.
        If Not regKey Is Nothing Then
            regKey.Close()
            regKey = Nothing
        End If

        DoesRegKeyExist = bolOpened
    End Function

    Public Function CreateRegKey(ByVal lngrootkey As Integer, ByVal strKey As String) As Boolean
        '--- vytvori klic
        Dim regKey As RegistryKey
        ' CreateSubKey opens the key if it already exists, so True means "key is present now", not
        ' "key was new"; intermediate keys in a path like "A\B\C" are created too.
        regKey = GetRegKey(lngrootkey)
        Try
            regKey = regKey.CreateSubKey(strKey)
        Catch
            regKey = Nothing
        End Try

        If regKey Is Nothing Then
            CreateRegKey = False
        Else
            CreateRegKey = True
            regKey.Close()
            regKey = Nothing
        End If
    End Function
#End Region
#Region "Zapis/Cteni hodnot"
    Public Function CreateValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String, ByVal objVal As String) As Boolean
        '--- vytvori hodnotu
        Dim regKey As RegistryKey

        ' Ensures the key exists before opening it for writing; if creation fails the function
        ' exits with its default False.
        If Not DoesRegKeyExist(lngrootkey, strKey) Then
            If Not CreateRegKey(lngrootkey, strKey) Then
                Exit Function
            End If
        End If

        regKey = GetRegKey(lngrootkey)
        Try
            regKey = regKey.OpenSubKey(strKey, True)
        Catch
            CreateValue = False
            regKey = Nothing
        End Try
        If Not regKey Is Nothing Then
            ' objVal is a String, so SetValue stores a string value; an empty strValName writes
            ' the key's default value.
            regKey.SetValue(strValName, objVal)
            regKey.Flush()
            CreateValue = True
            regKey.Close()
            regKey = Nothing
        Else
            CreateValue = False
        End If
    End Function
#End Region
#Region "Smazani klice/Hodnoty"
    ''' <summary>
    ''' bRecursive is accepted but never read; whether the whole tree is removed depends only on
    ''' whether the key has subkeys.
    ''' </summary>
    Public Function DeleteRegKey(ByVal lngrootkey As Integer, ByVal strKey As String, Optional ByVal bRecursive As Boolean = False) As Boolean
        '--- odstrani klic
        '--- poznamka: bRecursive jsem zrusil z duvodu zmeny prostredi ..software projektu
        'kde bohuzel nestaci rekurzivni odstraneni aplikace, nybrz treba i celkova firma atd...
        Dim regKey As RegistryKey

        If Not DoesRegKeyExist(lngrootkey, strKey) Then
            Return False
        End If

        regKey = GetRegKey(lngrootkey)

        ' The subkey is opened just to count its children, because DeleteSubKey throws on a key
        ' with subkeys; DeleteSubKeyTree removes those as well.
        Dim subKey As RegistryKey = regKey.OpenSubKey(strKey)
        Dim intCount As Integer = subKey.SubKeyCount
        subKey.Close()
        If intCount > 0 Then
            ' No Try surrounds the deletion, so access errors here reach the caller instead of
            ' returning False.
            regKey.DeleteSubKeyTree(strKey)
        Else
            regKey.DeleteSubKey(strKey)
        End If

        regKey.Close()
        regKey = Nothing
        DeleteRegKey = True
    End Function

    Public Function DeleteValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String) As Boolean
        '--- odstrani hodnotu
        Dim regKey As RegistryKey

        ' An empty name is rejected before any registry access, so this function never removes a
        ' key's default value.
        If strValName = "" Then
            DeleteValue = False
            Exit Function
        End If
        regKey = GetRegKey(lngrootkey)
        Try
            regKey = regKey.OpenSubKey(strKey, True)
            If Not regKey Is Nothing Then
                Try
                    ' DeleteValue throws when the name does not exist; the outer empty Catch
                    ' swallows that and the function returns its default False, after the Finally
                    ' has closed the key.
                    regKey.DeleteValue(strValName)
                    regKey.Flush()
                    DeleteValue = True
                Finally
                    regKey.Close()
                    regKey = Nothing
                End Try
            End If
        Catch
        End Try
    End Function
#End Region
#Region "Hodnoty a klice"
    Public Function QueryRegValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strValName As String, Optional ByVal objDefault As String = "") As String
        '--- vrati hodnotu z reg
        Dim regKey As RegistryKey
        Dim objValue As String
        regKey = GetRegKey(lngrootkey)
        Try
            ' A missing key returns objDefault, a missing value also yields objDefault through
            ' GetValue, but any exception returns "" rather than objDefault.
            regKey = regKey.OpenSubKey(strKey)
            If regKey Is Nothing Then
                Return objDefault
            End If
            ' GetValue returns Object and is converted implicitly to String, so numeric values
            ' come back as their text; a value that cannot convert throws and lands in the Catch.
            objValue = regKey.GetValue(strValName, objDefault)
            QueryRegValue = objValue
            regKey.Close()
            regKey = Nothing
        Catch
            QueryRegValue = ""
        End Try
    End Function

    Public Function QueryRegNames(ByVal lngrootkey As Integer, ByVal strKey As String) As String()
        '--- vrati pole nazvu hodnot daneho klice
        Dim regKey As RegistryKey
        ' Declared with upper bound 0, this is a one-element array holding Nothing, returned for a
        ' missing key or an error; callers see length 1, not an empty array.
        Dim arrNames(0) As String

        regKey = GetRegKey(lngrootkey)
        Try
            regKey = regKey.OpenSubKey(strKey)
            If regKey Is Nothing Then
                Return arrNames
            End If
            ' On success the real name list is returned; it contains "" when the key's default
            ' value is set.
            QueryRegNames = regKey.GetValueNames
            regKey.Close()
        Catch
            Return arrNames
        End Try
    End Function

    Public Function QueryRegKeys(ByVal lngrootkey As Integer, ByVal strKey As String) As String()
        '--- vrati pole nazvu podklicu daneho klice
        Dim regKey As RegistryKey
        ' As in QueryRegNames, a missing key or an error yields a one-element array holding
        ' Nothing rather than an empty array.
        Dim arrNames(0) As String

        regKey = GetRegKey(lngrootkey)
        Try
            regKey = regKey.OpenSubKey(strKey)
            If regKey Is Nothing Then
                Return arrNames
            End If
            QueryRegKeys = regKey.GetSubKeyNames
            regKey.Close()
        Catch
            Return arrNames
        End Try
    End Function

    ''' <summary>
    ''' Returns the first value name, in GetValueNames order, whose text contains strVal
    ''' case-insensitively, or "" if none matches or the key cannot be opened.
    ''' </summary>
    Public Function FindRegValue(ByVal lngrootkey As Integer, ByVal strKey As String, ByVal strVal As String) As String
        '--- vrati nazev hodnoty, kde se podle OBSAHU nalezne hledany retezec
        Dim regKey As RegistryKey
        Dim objValue As String, strName As String
        regKey = GetRegKey(lngrootkey)
        FindRegValue = ""
        Try
            regKey = regKey.OpenSubKey(strKey)
            If regKey Is Nothing Then
                Exit Function
            End If
            For Each strName In regKey.GetValueNames
                objValue = ""
                ' Binary and multi-string values have no text to search.
                If Not TypeOf regKey.GetValue(strName) Is Array AndAlso LCase(CStr(regKey.GetValue(strName, objValue))).Contains(LCase(strVal)) = True Then
                    FindRegValue = strName
                    Exit For
                End If
            Next
            regKey.Close()
            regKey = Nothing
        Catch
        End Try
    End Function
#End Region
End Module
End Namespace
