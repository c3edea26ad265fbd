Imports System.Runtime.InteropServices.Marshal
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Text

Namespace KalendarSpace
''' <summary>
''' Holds the calendar application's shared globals (data-file paths, data sets, month tables,
''' name-day records and a synchronization buffer) together with small file-system helpers and a
''' string encryption class. StringEncryption turns text into UTF-8 bytes, encrypts them with
''' TripleDES in ECB mode under a key derived by MD5 from a password, and carries the result as
''' Base64; Decrypt reverses that and returns "" on any failure. IsFile, IsFolder and KillFile
''' report problems as False rather than throwing, and GetName and GetPath split paths on the last
''' backslash.
''' </summary>
Module modKalendar

#Region "Deklarace"
    Public MeCaption As String
    Public WinName As String
    Public datumTed As Date
    Public i As Short
    Public a As Integer
    Public pres As Short
    ''' <summary>
    ''' The pair is line feed followed by carriage return, the reverse of vbCrLf; Decrypt compares
    ''' trimmed input against it.
    ''' </summary>
    Public NR As String = vbLf & vbCr
    Public Synchronized As Boolean

    'datove soubory....!
    Public xmlFile As String
    Public xmlNastaveni As String
    Public xmlDatabaze As String
    Public xmlRemote As String
    Public RemoteXmlName As String = "KalendarRem.xml"

    Public setKalendar As New dsKalendar
    Public setDatabaze As New dsDatabaze
    Public setNastaveni As New dsNastaveni

    ''' <summary>
    ''' VB array bounds are inclusive, so each of these month arrays has 13 slots, indexes 0 to 12.
    ''' </summary>
    Public Mesice(12) As String
    Public datPocDni(12) As Short
    Public datMesice(12) As String
    Public Const pocJmen As Short = 367
    ''' <summary>
    ''' Upper bound 500 gives 501 slots, more than the pocJmen count of 367.
    ''' </summary>
    Public Jmen(500) As strucJmeniny
#End Region
    Public Structure strucJmeniny
        Dim Jmeno As String
        Dim Den As Short
        Dim Mesic As Short
    End Structure
    Public Structure strucSynchronizace
        Dim ID As String
        Dim strID As String
        Dim datID As Date
        Dim strZaznam As String
        Dim strZaznamChange As String
        Dim datZaznam As Date
        Dim datZaznamChange As Date
        Dim Change As Boolean
    End Structure
    ''' <summary>
    ''' Starts as a one-element array; callers grow it as needed.
    ''' </summary>
    Public Synchronizing(0) As strucSynchronizace


    Class StringEncryption
        Private DES As New TripleDESCryptoServiceProvider
        Private MD5 As New MD5CryptoServiceProvider

        ''' <summary>
        ''' MD5 always yields 16 bytes, which TripleDES accepts as a two-part key; the password is
        ''' read as ASCII, so non-ASCII characters are replaced before hashing.
        ''' </summary>
        Private Function MD5Hash(ByVal value As String) As Byte()
            '--- zde dochazi ke kodovani hesla -------------------------------
            Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(value))
        End Function
        Sub New(Optional ByVal Password As String = "")
            '--- nastaveni hesla
            If Password = "" Then Password = "<default-password>"
            DES.Key = MD5Hash(Password)
            ' ECB mode uses no initialization vector, so equal plaintexts always produce equal
            ' ciphertexts under one key.
            DES.Mode = CipherMode.ECB
        End Sub
        Public WriteOnly Property Password() As String
            '--- zmena hesla
            Set(ByVal value As String)
                ' Replaces the key only; text encrypted under the previous password can no longer
                ' be decrypted by this instance.
                DES.Key = MD5Hash(value)
            End Set
        End Property

        Public Function Encrypt(ByVal stringToEncrypt As String) As String
            '--- sifrovani retezce
            Dim buffer As Byte()
            Dim utf8 As New UTF8Encoding
            buffer = utf8.GetBytes(stringToEncrypt)
            Encrypt = Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(buffer, 0, buffer.Length))
        End Function

        Public Function Decrypt(ByVal encryptedString As String) As String
            '--- desifrace
            Dim buffer As Byte(), utf8 As UTF8Encoding
            ' Empty input, or input that trims to the NR pair, short-circuits to "" without
            ' touching the cipher.
            If encryptedString = "" Or Trim(encryptedString) = NR Then Return ""
            Try
                buffer = Convert.FromBase64String(encryptedString)
                utf8 = New UTF8Encoding
                Decrypt = utf8.GetString(DES.CreateDecryptor().TransformFinalBlock(buffer, 0, buffer.Length))
            Catch
                Decrypt = ""
            End Try
        End Function

        Public Function Crypt(ByVal bEncrypt As Boolean, ByVal sText As String) As String
            If bEncrypt Then
                Crypt = Encrypt(sText)
            Else
                Crypt = Decrypt(sText)
            End If
        End Function
    End Class

#Region "Proveryva"
    Public Function IsFile(ByVal Soubor As String) As Boolean
        '--- overeni, zda-je
        Dim oInfo As System.IO.FileInfo
        ' An empty path returns the function's default False; an invalid path makes the FileInfo
        ' constructor throw, which is also caught as False.
        If Soubor = "" Then Exit Function
        Try
            oInfo = New System.IO.FileInfo(Soubor)
            If oInfo.Exists = False Then
                IsFile = False : Exit Function
            End If
        Catch
            IsFile = False
            Exit Function
        End Try
        IsFile = True ' v poradku, jde o soubor
    End Function
    Public Function KillFile(ByVal FullNamePath As String, Optional ByVal Info As Boolean = True) As Boolean
        '--- odstraneni
        Dim oInfo As System.IO.FileInfo
        ' The FileInfo constructor sits outside the Try, so an exception it throws reaches the
        ' caller; a file that does not exist counts as success and returns True.
        If FullNamePath = "" Then Exit Function
        oInfo = New System.IO.FileInfo(FullNamePath)
        Try
            If oInfo.Exists = True Then oInfo.Delete()
            KillFile = True
        Catch ex As Exception
            If Info = True Then MsgBox(ex.Message, vbExclamation, ex.Source)
        End Try
    End Function
    Public Function IsFolder(ByVal Folder As String) As Boolean
        '--- overeni, zda je
        Dim strName As String
        If Folder = "" Then IsFolder = False : Exit Function

        ' The last path segment is matched against a fixed list of system folder names, lowercase,
        ' so "C:\Windows" is rejected before the disk is touched.
        strName = LCase(GetName(Folder))
        If strName = "system volume information" Or strName = "documents and settings" _
        Or strName = "recycler" Or strName = "$recycle.bin" Or strName = "recycled" _
        Or strName = "windows" Or strName = "programdata" _
        Or strName = "msocache" Or strName = "users" Then
            IsFolder = False
            Exit Function
        End If
        Dim oInfo As System.IO.DirectoryInfo
        Try
            oInfo = New System.IO.DirectoryInfo(Folder)
            If oInfo.Exists = False Then IsFolder = False : Exit Function
            ' A drive root such as "C:\" is accepted without the attribute and access checks
            ' below.
            If oInfo.Root.ToString = oInfo.FullName Then IsFolder = True : Exit Function
            ' The attributes must equal one of these combinations exactly, so a hidden folder with
            ' another flag such as Archive is not rejected here.
            If oInfo.Attributes = (IO.FileAttributes.Hidden Or IO.FileAttributes.Directory) Or _
            oInfo.Attributes = (IO.FileAttributes.ReadOnly Or IO.FileAttributes.Hidden Or IO.FileAttributes.Directory) Or _
            oInfo.Attributes = (IO.FileAttributes.Hidden Or IO.FileAttributes.System Or IO.FileAttributes.Directory) Then
                IsFolder = False : Exit Function
            End If
            ' Listing .txt files works as an access probe: if enumeration throws, for example on a
            ' folder without read access, the Catch returns False.
            Dim fF() As System.IO.FileInfo = oInfo.GetFiles("*.txt", System.IO.SearchOption.TopDirectoryOnly)
        Catch
            IsFolder = False
            Exit Function
        End Try
        IsFolder = True ' v poradku, jde o soubor
    End Function
#End Region

    Public Function GetName(ByRef FullNamePath As String) As String
        '--- ziskani jmena souboru -- jmeno_soubor.koncovka
        Dim s() As String
        If FullNamePath = "" Then Exit Function
        s = Split(FullNamePath, "\")
        ' Takes the text after the last backslash, so "C:\a\b.txt" gives "b.txt" and a trailing
        ' backslash gives ""; a path without backslashes is returned whole.
        GetName = s(UBound(s))
    End Function
    Public Function GetPath(ByRef FullNamePath As String) As String
        '--- ziskani cesty souboru
        If FullNamePath = "" Then Exit Function
        ' Cuts before the last backslash: "C:\a\b.txt" has it at index 4, giving "C:\a"; without a
        ' backslash LastIndexOf is -1, Max makes it 0, and the result is "".
        GetPath = Left$(FullNamePath, Math.Max(FullNamePath.LastIndexOf("\"), 0))
    End Function
End Module
End Namespace
