Imports System.IO
Imports System.Net

Namespace KalendarSpace
''' <summary>
''' FTP client for the remote copy of the database, on .NET's FtpWebRequest. Every call is one
''' request to the server; the object keeps the server, the login and the current folder.
''' </summary>
Public Class KFTP
    Public Enum ConnectionModes
        Active = 0
        Passive = &H8000000
    End Enum

    Private Server As String
    Private Login As NetworkCredential
    Private UsePassive As Boolean
    Private WorkingDir As String = "/"

    Private Function Request(ByVal RemotePath As String, ByVal Method As String) As FtpWebRequest
        Dim ftp As FtpWebRequest = CType(WebRequest.Create(Server & RemotePath), FtpWebRequest)
        ftp.Method = Method
        ftp.Credentials = Login
        ftp.UsePassive = UsePassive
        ftp.KeepAlive = False
        Return ftp
    End Function

    ''' <summary>
    ''' The names in a folder; throws when the server refuses the login or the folder is not there.
    ''' </summary>
    Private Function List(ByVal Folder As String) As String()
        Using rsp As WebResponse = Request(Folder, WebRequestMethods.Ftp.ListDirectory).GetResponse
            Using rdr As New StreamReader(rsp.GetResponseStream)
                Return rdr.ReadToEnd.Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
            End Using
        End Using
    End Function

    Public Function ConnectToServer(ByVal Host As String, ByVal Port As Integer, ByVal Mode As ConnectionModes, ByVal User As String, ByVal Password As String) As Boolean
        Server = "ftp://" & Host & ":" & Port
        Login = New NetworkCredential(User, Password)
        UsePassive = (Mode = ConnectionModes.Passive)
        WorkingDir = "/"
        Try
            List(WorkingDir)
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function SetWorkingDir(ByVal Folder As String) As Boolean
        Try
            List(WorkingDir & Folder & "/")
            WorkingDir &= Folder & "/"
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function GetFileList() As String()
        Try
            Return List(WorkingDir)
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Downloads the file into LocalFolder under its own name.
    ''' </summary>
    Public Function GetFile(ByVal LocalFolder As String, ByVal RemoteName As String) As Boolean
        Try
            Using rsp As WebResponse = Request(WorkingDir & RemoteName, WebRequestMethods.Ftp.DownloadFile).GetResponse
                Using fs As New FileStream(LocalFolder & "\" & RemoteName, FileMode.Create)
                    rsp.GetResponseStream.CopyTo(fs)
                End Using
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function PutFile(ByVal LocalFile As String, ByVal RemoteName As String) As Boolean
        Try
            Dim ftp As FtpWebRequest = Request(WorkingDir & RemoteName, WebRequestMethods.Ftp.UploadFile)
            Using fs As New FileStream(LocalFile, FileMode.Open, FileAccess.Read), rqs As Stream = ftp.GetRequestStream
                fs.CopyTo(rqs)
            End Using
            ftp.GetResponse.Close()
            Return True
        Catch
            Return False
        End Try
    End Function

    Public Function DeleteFile(ByVal RemoteName As String) As Boolean
        Try
            Request(WorkingDir & RemoteName, WebRequestMethods.Ftp.DeleteFile).GetResponse.Close()
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Forgets the server and the login; a new ConnectToServer is needed before the next call.
    ''' </summary>
    Public Sub CloseConnection()
        Server = Nothing
        Login = Nothing
        WorkingDir = "/"
    End Sub
End Class
End Namespace
