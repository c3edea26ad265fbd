Imports KalendarSpace
Imports System.IO
Imports System.Security.Cryptography

Namespace KalendarSpace
Public Class FileEncryption
    ''' <summary>
    ''' Chooses between encryptor and decryptor in Encryption. Only Encrypt is tested there, so any
    ''' other value decrypts.
    ''' </summary>
    Private Enum Action
        Encrypt = 1
        Decrypt = 2
    End Enum
    Private strFileToEncrypt As String
    Private strFileToDecrypt As String
    Private strOutputEncrypt As String
    Private strOutputDecrypt As String

    ''' <summary>
    ''' Every Encryption call assigns both fields again and closes them in its Finally block.
    ''' </summary>
    Private fsInput, fsOutput As FileStream
    Private strPassword As String
    ''' <summary>
    ''' The two-argument Encrypt and Decrypt overloads use this stored password, which is empty by
    ''' default.
    ''' </summary>
    Public Sub New(Optional ByVal Password As String = "")
        strPassword = Password
    End Sub

    Public Sub Encrypt(ByVal InputFile As String, ByVal OutputFile As String)
        Encryption(InputFile, OutputFile, strPassword, Action.Encrypt)
    End Sub

    Public Sub Encrypt(ByVal InputFile As String, ByVal OutputFile As String, ByVal Password As String)
        Encryption(InputFile, OutputFile, Password, Action.Encrypt)
    End Sub

    Public Sub Decrypt(ByVal InputFile As String, ByVal OutputFile As String)
        Encryption(InputFile, OutputFile, strPassword, Action.Decrypt)
    End Sub

    Public Sub Decrypt(ByVal InputFile As String, ByVal OutputFile As String, ByVal Password As String)
        Encryption(InputFile, OutputFile, Password, Action.Decrypt)
    End Sub

    ''' <summary>
    ''' The 256-bit key is the first 32 bytes of the SHA-512 digest of the password. CreateIV takes
    ''' bytes 32 to 47 of the same digest, so one password always gives the same key and IV pair,
    ''' which is what lets Decrypt reverse Encrypt.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()
        Dim chrData() As Char = strPassword.ToCharArray
        Dim intLength As Integer = chrData.GetUpperBound(0)
        ' The upper bound is the length minus one, so the array holds exactly one byte per
        ' character. An empty password gives a zero-length array and the loop does not run.
        Dim bytDataToHash(intLength) As Byte
        For i As Integer = 0 To chrData.GetUpperBound(0)
            ' Each character becomes its Asc code. A code above 255 makes CByte throw
            ' OverflowException.
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next
        Dim SHA512 As New SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)
        Dim bytKey(31) As Byte
        For i As Integer = 0 To 31
            bytKey(i) = bytResult(i)
        Next
        Return bytKey
    End Function

    Private Function CreateIV(ByVal strPassword As String) As Byte()
        Dim chrData() As Char = strPassword.ToCharArray
        Dim intLength As Integer = chrData.GetUpperBound(0)
        Dim bytDataToHash(intLength) As Byte
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next
        Dim SHA512 As New SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)
        ' RijndaelManaged defaults to a 128-bit block, so the IV must be 16 bytes.
        Dim bytIV(15) As Byte
        For i As Integer = 32 To 47
            bytIV(i - 32) = bytResult(i)
        Next
        Return bytIV
    End Function

    Private Sub Encryption(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal Password As String, ByVal Direction As Action)
        Dim bytKey As Byte() = CreateKey(Password)
        Dim bytIV As Byte() = CreateIV(Password)

        fsInput = New FileStream(strInputFile, FileMode.Open, FileAccess.Read)
        fsOutput = New FileStream(strOutputFile, FileMode.OpenOrCreate, FileAccess.Write)
        ' Truncates an existing output file so that no bytes from a longer earlier file remain
        ' after the new data.
        fsOutput.SetLength(0)

        Dim bytBuffer(4096) As Byte
        Dim lngBytesProcessed As Long = 0
        Dim lngFileLength As Long = fsInput.Length
        Dim intBytesInCurrentBlock As Integer
        Dim csCryptoStream As CryptoStream
        Dim cspRijndael As New RijndaelManaged

        Select Case Direction
            Case Action.Encrypt
                csCryptoStream = New CryptoStream(fsOutput, cspRijndael.CreateEncryptor(bytKey, bytIV), CryptoStreamMode.Write)
            Case Else
                csCryptoStream = New CryptoStream(fsOutput, cspRijndael.CreateDecryptor(bytKey, bytIV), CryptoStreamMode.Write)
        End Select

        ' A wrong password throws at Close, so both files are closed in Finally.
        Try
            ' The length is read once, before the loop. For a 5000-byte file the reads return 4096
            ' and then 904 bytes, and the loop stops at 5000.
            While lngBytesProcessed < lngFileLength
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                csCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                lngBytesProcessed = lngBytesProcessed + intBytesInCurrentBlock
            End While

            ' Closing the crypto stream writes the final block and also closes fsOutput. On
            ' encrypt, the default PKCS7 padding brings a 5000-byte input to 5008 bytes. On
            ' decrypt, the padding is checked and removed.
            csCryptoStream.Close()
        Finally
            fsInput.Close()
            fsOutput.Close()
        End Try
    End Sub
End Class
End Namespace
