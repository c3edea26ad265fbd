' Sets up the calendar form and its background download for remote synchronization. The
' constructor picks the data and settings folders from the Windows version and loads the saved
' data in one of three ways: it migrates a legacy single file, reads the separate settings and
' database files, or starts a fresh settings row. Only then does it check the startup switch and
' build the controls. The synchronization worker fetches the remote XML file and reports its
' outcome through the shared threadSynchOutput string. The completion handler reads that string to
' either merge the download or offer the synchronization settings.
Imports System.IO


Namespace KalendarSpace
Partial Public Class frmKalendar
    Inherits System.Windows.Forms.Form

#Region "Kód formuláře"
    Public WithEvents cboJmen As System.Windows.Forms.ComboBox
    Public WithEvents cboNaroz As System.Windows.Forms.ComboBox
#End Region

#Region "Sdílená proměnná"
    ReadOnly ZJShareMem As New SharedMemory
    Dim nornenexSMok As Boolean = True
#End Region

#Region "Konstruktor"
    Public Sub New()
        Dim OSName As String = My.Computer.Info.OSFullName

        ' Each test overwrites the previous one, so the last matching test wins. A name containing
        ' "7" ends up as "7" whatever matched earlier.
        If OSName.Contains("98") Then WinName = "98"
        If OSName.Contains("2000") Then WinName = "2000"
        If OSName.Contains("Me") Then WinName = "Me"
        If OSName.Contains("XP") Then WinName = "XP"
        If OSName.Contains("Vista") Then WinName = "Vista"
        If OSName.Contains("7") Then WinName = "7"
        OSName = Nothing

        Dim vi As FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)

        xmlDatabaze = Application.StartupPath
        xmlNastaveni = xmlDatabaze
        xmlFile = xmlDatabaze
        ' All four paths start as the program folder. The NT-family branch below moves them to the
        ' user's documents and application-data folders, creating the folders when absent.
        xmlRemote = xmlDatabaze

        ' Windows newer than 7 is not named above, but keeps its data in the user's folders too.
        If WinName = "Vista" Or WinName = "XP" Or WinName = "7" Or (WinName = "" And Environment.OSVersion.Platform = PlatformID.Win32NT) Then
            xmlDatabaze = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\ObvoZo"
            If Not IsFolder(xmlDatabaze) Then Directory.CreateDirectory(xmlDatabaze)
            xmlNastaveni = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ObvoZo"
            If Not IsFolder(xmlNastaveni) Then Directory.CreateDirectory(xmlNastaveni)
            xmlRemote = xmlDatabaze
            xmlFile = xmlDatabaze
        End If

        ' File names are appended only after the folder is final. xmlRemote stays a folder path
        ' ending in a backslash, and the sync worker later adds the remote file name to it.
        xmlDatabaze &= "\KalendarDat.xml"
        xmlNastaveni &= "\KalendarSet.xml"
        xmlRemote &= "\"
        xmlFile &= "\kalendar.xml"

        ' A legacy kalendar.xml takes priority and is migrated. Otherwise the settings file is
        ' read, or a new settings row is created when neither file exists.
        If IsFile(xmlFile) Then
            setKalendar.ReadXml(xmlFile)
            VersionTransfer()

        ElseIf IsFile(xmlNastaveni) Then
            Try
                setNastaveni.ReadXml(xmlNastaveni)
            Catch
                If MessageBox.Show("Soubor s nastavením Kalendáře je nečitelný." & NR & "Pokusit se soubor smazat?", "Kalendář - Nastavení", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    KillFile(xmlNastaveni, True)
                End If
                ' The program ends even if the file was deleted, so the next start takes the
                ' fresh-settings branch.
                MessageBox.Show("Program Kalendář byl ukončen. Zkuste spustit program znovu.", "Kalendář - Restart", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End
            End Try
            If IsFile(xmlDatabaze) Then
                setDatabaze.ReadXml(xmlDatabaze)
            End If
        Else
            Dim rowNastaveni As dsNastaveni.tbNastaveniRow = setNastaveni.tbNastaveni.NewtbNastaveniRow
            ' The version parts are joined as text before conversion. For example, file version
            ' 1.2.3 gives "123", which becomes 123.
            rowNastaveni.Version = CInt(CStr(vi.FileMajorPart) & CStr(vi.FileMinorPart) & CStr(vi.FileBuildPart))
            rowNastaveni.Datum = Now
            setNastaveni.tbNastaveni.AddtbNastaveniRow(rowNastaveni)
            If IsFile(xmlDatabaze) Then
                setDatabaze.ReadXml(xmlDatabaze)
            End If
        End If
        vi = Nothing

        With setNastaveni.tbNastaveni.Item(0)
            Dim CallParam As String = ""
            Dim Parameters() As String = System.Environment.GetCommandLineArgs()
            If UBound(Parameters) > 0 Then
                CallParam = Parameters(1)
            End If
            If CallParam = "-win" Or CallParam = "/win" Then
                StartWithWin = True
                ' A -win or /win start quits when Launch is above 1 and the stored Datum is
                ' already today. This check must run before Datum is overwritten below.
                If .Launch > 1 AndAlso (.Datum).Date = Now.Date Then
                    End
                End If
            End If
            .Datum = Now
        End With

        InitializeComponent()
    End Sub
#End Region

#Region "Verze"
    ''' <summary>
    ''' Copies the legacy settings, birthday and note rows into the two current datasets, filling
    ''' the newer settings columns with fixed values. It then writes both files and deletes the
    ''' legacy file, so the migration runs only once.
    ''' </summary>
    Private Sub VersionTransfer()
        Dim dr As dsKalendar.tbNastaveniRow
        For Each dr In setKalendar.tbNastaveni
            With dr
                setNastaveni.tbNastaveni.AddtbNastaveniRow(.Version, .Left, .Top, .Launch, .Datum, .SerFirst, .SerNext, .SerYear, .Picture, True, False, "", "", "", "", 0, 21, "původní návrh")
            End With
        Next
        Dim dn As dsKalendar.tbNarozeninyRow
        For Each dn In setKalendar.tbNarozeniny
            With dn
                setDatabaze.tbNarozeniny.AddtbNarozeninyRow(.Jmeno, .Datum)
            End With
        Next
        Dim dp As dsKalendar.tbPoznamkyRow
        For Each dp In setKalendar.tbPoznamky
            With dp
                setDatabaze.tbPoznamky.AddtbPoznamkyRow(.Datum, .Poznamka)
            End With
        Next
        setNastaveni.WriteXml(xmlNastaveni)
        setDatabaze.WriteXml(xmlDatabaze)
        KillFile(xmlFile, True)
    End Sub
#End Region

#Region "Synchronizace se serverem"
    Private Sub threadSynch_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles threadSynch.DoWork
        With setNastaveni.tbNastaveni.Item(0)
            ' The last "/" segment is the remote file name. Every other segment except the one
            ' equal to FTPserver is entered as a directory in order. For example, "srv/data/k.xml"
            ' with server "srv" enters "data" and downloads "k.xml".
            Dim arr As String() = Split(.ConnString, "/")
            RemoteXmlName = arr(UBound(arr))
            xmlRemote = GetPath(xmlRemote) & "\" & RemoteXmlName
            Dim FTP As New KFTP
            Try
                Dim Encryption As New StringEncryption("")
                ' Failures throw an exception with an empty message, which the catch turns into
                ' the generic failure text.
                If Not FTP.ConnectToServer(.FTPserver, .ConnPort, If(.ConnType = 1, KFTP.ConnectionModes.Active, KFTP.ConnectionModes.Passive), .Username, Encryption.Decrypt(.Password)) Then Throw New Exception("")
                For Each s As String In arr
                    If Not s = .FTPserver And Not s = RemoteXmlName Then
                        If Not FTP.SetWorkingDir(s) Then Throw New Exception("")
                    End If
                Next
                KillFile(xmlRemote, True)
                ' The marker "proSynchronize" tells the completion handler that the file is now
                ' local.
                If Not FTP.GetFile(GetPath(xmlRemote), RemoteXmlName) Then Throw New Exception("") Else threadSynchOutput = "proSynchronize"
                FTP.CloseConnection()
            Catch ex As Exception
                FTP.CloseConnection()
                threadSynchOutput = If(ex.Message = "", "Synchronizace se nezdařila.", ex.Message)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Restores the caption and the save item, then acts on the outcome the worker left in
    ''' threadSynchOutput.
    ''' </summary>
    Private Sub threadSynch_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles threadSynch.RunWorkerCompleted
        Me.Text = MeCaption
        smiSave.Enabled = True
        Select Case threadSynchOutput
            Case "proSynchronize"
                Try
                    proSynchronize()
                Catch ex As Exception
                    ' A download that does not decrypt fails as any other synchronization.
                    threadSynchOutput = ex.Message
                    ' Re-entering with the error text routes it to the Case Else dialog. That ends
                    ' the recursion unless the message is itself "proSynchronize".
                    threadSynch_RunWorkerCompleted(sender, e)
                End Try
            Case Else
                If MessageBox.Show(threadSynchOutput & NR & "Chcete přejít do nastavení synchronizace?", "Vzdálená synchronizace", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim synch As New frmSave
                    synch.ShowDialog(Me)
                    synch.Dispose()
                End If
        End Select
        ' Cleared so the next run starts without a stale outcome.
        threadSynchOutput = ""
    End Sub
#End Region

End Class
End Namespace
