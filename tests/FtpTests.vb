''' <summary>
''' A real FTP server for the tests: Debian's pyftpdlib on 127.0.0.1, user kal, password heslo,
''' with the folder kal for the remote database.
''' </summary>
Public Class FtpServer
    Implements IDisposable

    ''' <summary>
    ''' Every server started shares this folder as its FTP root, so Database names the same file
    ''' whichever port serves it.
    ''' </summary>
    Public ReadOnly Root As String = IO.Path.Combine(IO.Path.GetTempPath, "kalendar-ftp")
    ''' <summary>
    ''' Keyed by port so that Stop and Dispose can find and end the process that serves it.
    ''' </summary>
    Private ReadOnly Servers As New Dictionary(Of Integer, Process)

    Public Sub New()
        ' Removing the whole tree gives each fixture an empty root; the kal subfolder is the one
        ' the remote paths in the tests name, and a folder absent from it is what the connection
        ' test expects reported.
        If IO.Directory.Exists(Root) Then IO.Directory.Delete(Root, True)
        IO.Directory.CreateDirectory(IO.Path.Combine(Root, "kal"))
        ' Port 21 is the default server for the whole fixture; tests that need another port start
        ' and stop their own and put 21 back.
        Start(21)
    End Sub

    Public ReadOnly Property Database() As String
        Get
            Return IO.Path.Combine(Root, "kal", "KalendarRem.xml")
        End Get
    End Property

    Public Sub Start(ByVal port As Integer)
        ' The server runs as a child process with write access (-w) and a single account rooted at
        ' Root; standard error is redirected and read asynchronously so the child is not held up
        ' by an unread pipe.
        Servers(port) = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -w -u kal -P heslo -d " & Root) With {.UseShellExecute = False, .RedirectStandardError = True})
        Servers(port).BeginErrorReadLine()
        ' Start returns only once a TCP connection to the port succeeds; while the server is not
        ' listening yet, the connect throws and the attempt counts as not ready.
        WaitFor(Function()
                    Try
                        Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                            Return True
                        End Using
                    Catch
                        Return False
                    End Try
                End Function)
    End Sub

    Public Sub [Stop](ByVal port As Integer)
        ' Waiting for exit after Kill makes sure the port is released before the entry is removed
        ' and another server may start on it.
        Servers(port).Kill()
        Servers(port).WaitForExit()
        Servers.Remove(port)
    End Sub

    ''' <summary>Puts a database on the server, encrypted as the program does it.</summary>
    Public Sub Put(ByVal data As dsDatabaze)
        ' GetTempFileName creates an empty file, which WriteXml then fills with the plain dataset
        ' before encryption.
        Dim plain As String = IO.Path.GetTempFileName
        data.WriteXml(plain)
        ' File.Delete does not throw when no file exists, so Put also works on a server with no
        ' database yet.
        IO.File.Delete(Database)
        ' Put and Get build the same key string, so Get returns what Put stored; the
        ' other-password test encrypts with a different first part to make a database the program
        ' cannot read.
        Dim encryption As New FileEncryption("heslo" & "pass2xmlfile")
        encryption.Encrypt(plain, Database)
    End Sub

    ''' <summary>The database on the server, decrypted.</summary>
    Public Function [Get]() As dsDatabaze
        Dim plain As String = IO.Path.GetTempFileName
        Dim encryption As New FileEncryption("heslo" & "pass2xmlfile")
        ' Decrypts into a fresh temp file, then loads that file into a new dataset, so the caller
        ' gets a copy detached from the server file.
        encryption.Decrypt(Database, plain)
        Dim data As New dsDatabaze
        data.ReadXml(plain)
        Return data
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the keys first because Stop removes entries from the dictionary being
        ' walked.
        For Each port As Integer In Servers.Keys.ToList
            [Stop](port)
        Next
    End Sub
End Class

''' <summary>
''' Through IClassFixture all tests of this class share one FtpServer, created before the first test
''' and disposed after the last.
''' </summary>
Public Class FtpTests
    Implements IClassFixture(Of FtpServer)

    Private ReadOnly Server As FtpServer

    Public Sub New(ByVal server As FtpServer)
        Me.Server = server
        ' xUnit builds a new instance for each test, so every test starts with no remote database
        ' even though the server stays up.
        IO.File.Delete(server.Database)
    End Sub

    ''' <summary>Settings with saving to the server on, as frmSave stores them.</summary>
    Private Shared Sub NetworkSettings(ByVal port As Integer, ByVal saveLocal As Boolean)
        Dim settings As New dsNastaveni
        ' The row carries the server, user, encrypted password, remote path and port. saveLocal
        ' decides whether the program also keeps its local database file, which the upload test
        ' expects to be absent when it is false.
        With settings.tbNastaveni.AddtbNastaveniRow(301, 0, 0, 0, Now.AddDays(-1), 0, 0, 0, "", saveLocal, True, "127.0.0.1", "kal", New StringEncryption("").Encrypt("heslo"), "127.0.0.1/kal/KalendarRem.xml", 0, port, "")
        End With
        ' Written before the program starts, so that StartCalendar(False) in the calling tests
        ' runs with saving to the server already on.
        settings.WriteXml(DataFile("KalendarSet.xml"))
    End Sub

    <Fact>
    Public Sub ConnectionTestGivesItsMessagesAndStoresGoodSettingsEncrypted()
        Dim f As frmKalendar = StartCalendar()
        Dim d As frmSave = Open(Of frmSave)(f.smiSave)
        ' Without saving to the server, saving here cannot be switched off.
        Run(Sub() d.ckbLocal.Checked = False)
        Assert.True([Get](Function() d.ckbLocal.Checked))
        ' Each call fills all five network fields and applies them, and each apply ends in one
        ' message that the following assertion reads as Messages.Last.
        Dim Apply = Sub(user As String, password As String, place As String)
                        Answer(DialogResult.OK)
                        Run(Sub()
                                d.ckbNetwork.Checked = True
                                d.txtFTP.Text = "127.0.0.1"
                                d.txtUser.Text = user
                                d.mtbPass.Text = password
                                d.txtNetwork.Text = place
                                d.btnApply.PerformClick()
                            End Sub)
                    End Sub
        ' An empty user, a wrong password and a missing remote folder each give their own message,
        ' and none of them turns SaveNetwork on, as checked after the third.
        Apply("", "heslo", "127.0.0.1/kal/KalendarRem.xml")
        Assert.Equal("Žádná pole nastavení síťového disku nesmí zůstat prázdná.", Messages.Last)
        Apply("kal", "spatne", "127.0.0.1/kal/KalendarRem.xml")
        Assert.Equal("Nepodařilo se připojit k FTP serveru.", Messages.Last)
        Apply("kal", "heslo", "127.0.0.1/chybi/KalendarRem.xml")
        Assert.Equal("Adresář ´chybi´ na síťovém disku neexistuje.", Messages.Last)
        Assert.False(setNastaveni.tbNastaveni(0).SaveNetwork)
        Apply("kal", "heslo", "127.0.0.1/kal/KalendarRem.xml")
        Assert.Equal("Test připojení byl úspěšný." & NR & "Nastavení bylo uloženo.", Messages.Last)
        With setNastaveni.tbNastaveni(0)
            Assert.True(.SaveNetwork)
            Assert.Equal("kal", .Username)
            ' The stored password differs from the typed one, but decrypting it with the same
            ' StringEncryption key gives it back.
            Assert.NotEqual("heslo", .Password)
            Assert.Equal("heslo", New StringEncryption("").Decrypt(.Password))
            Assert.Equal("127.0.0.1/kal/KalendarRem.xml", .ConnString)
        End With
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub ADatabaseAlreadyOnTheServerIsOfferedForSynchronisation()
        Dim remote As New dsDatabaze
        ' The server holds a note only for the shown day, while the local side gets one only for
        ' the next day (box 4), so each side has one note the other lacks.
        remote.tbPoznamky.AddtbPoznamkyRow(#12/16/2026#, "Ze serveru")
        Server.Put(remote)
        Dim f As frmKalendar = StartCalendar()
        Run(Sub()
                datumTed = #12/16/2026#
                f.Propocet()
                f._txtPoznamky_4.Text = "Jen tady"
                f.Propocet()
            End Sub)
        Dim d As frmSave = Open(Of frmSave)(f.smiSave)
        ' Yes accepts the offer to synchronise with the database already in the remote folder.
        Answer(DialogResult.Yes)
        Run(Sub()
                d.ckbNetwork.Checked = True
                d.txtFTP.Text = "127.0.0.1"
                d.txtUser.Text = "kal"
                d.mtbPass.Text = "heslo"
                d.txtNetwork.Text = "127.0.0.1/kal/KalendarRem.xml"
                d.btnApply.PerformClick()
            End Sub)
        Assert.EndsWith("Umístění již obsahuje databázi." & NR & "Provézt synchronizaci?", Messages.Last)
        ' The server's note is in box 3 before the synchronisation dialog is answered, so what
        ' only the server has is taken in at once, and the dialog deals with the local-only note.
        Assert.Equal("Ze serveru", [Get](Function() f._txtPoznamky_3.Text))
        ' The note only here is offered, as one to delete.
        Dim s As frmSynch = Dialog(Of frmSynch)()
        ' Column 2 of the single row holds the proposed action for the local-only note.
        Assert.Equal("-smazat-", [Get](Function() s.lvwSynch.Items(0).SubItems(2).Text))
        Run(Sub() s.btnApply.PerformClick())
        ' Applying removes the local-only note both from the table and from its day box.
        Assert.Null(setDatabaze.tbPoznamky.FindByDatum(#12/17/2026#))
        Assert.Equal("", [Get](Function() f._txtPoznamky_4.Text))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub StartAddsWhatIsOnlyOnTheServerAndOffersTheDifferences()
        ' The program starts with its settings pointing at the default server and with a local
        ' file whose note clashes with the server's note for the same day.
        DeleteDataFiles()
        NetworkSettings(21, True)
        Dim local As New dsDatabaze
        local.tbPoznamky.AddtbPoznamkyRow(#12/16/2026#, "Porada v jedenáct")
        local.WriteXml(DataFile("KalendarDat.xml"))
        Dim remote As New dsDatabaze
        remote.tbPoznamky.AddtbPoznamkyRow(#12/16/2026#, "Porada v deset")
        remote.tbNarozeniny.AddtbNarozeninyRow("Petr Novák", #12/18/1980#)
        Server.Put(remote)

        Dim f As frmKalendar = StartCalendar(False)
        ' One difference is enough to be offered.
        Dim s As frmSynch = Dialog(Of frmSynch)()
        ' The server-only birthday is already in the local table while the list has a single row:
        ' the clashing note.
        Assert.Equal(1, [Get](Function() s.lvwSynch.Items.Count))
        Assert.NotNull(setDatabaze.tbNarozeniny.FindByJmeno("Petr Novák"))
        Run(Sub() s.btnNone.PerformClick())
        Assert.Equal(0, [Get](Function() s.lvwSynch.CheckedItems.Count))
        Run(Sub()
                s.btnAll.PerformClick()
                ' The view is moved to the note's day before applying, so box 3 shows the result;
                ' 46 in box 5 is the viewed year less the birth year, on the Friday two days
                ' later.
                datumTed = #12/16/2026#
                f.Propocet()
                s.btnApply.PerformClick()
            End Sub)
        Assert.Equal("Porada v deset", setDatabaze.tbPoznamky.FindByDatum(#12/16/2026#).Poznamka)
        Assert.Equal("Porada v deset", [Get](Function() f._txtPoznamky_3.Text))
        Assert.Equal(" Petr Novák (46)", [Get](Function() f._lblNarozeniny_5.Text))
        Assert.EndsWith("(synchronizován)", [Get](Function() f.Text))
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub StartWithTheServerStoppedShowsTheFailureAndOffersTheSettings()
        DeleteDataFiles()
        ' No server listens on port 98, so the synchronisation at start fails; No declines the
        ' offer to open the settings.
        NetworkSettings(98, True)
        Answer(DialogResult.No)
        Dim f As frmKalendar = StartCalendar(False)
        WaitFor(Function() Messages.Count > 0 AndAlso Messages.Last.StartsWith("Synchronizace se nezdařila."))
        Assert.Equal("Synchronizace se nezdařila." & NR & "Chcete přejít do nastavení synchronizace?", Messages.Last)
        ' Saving to the server is switched off before closing, because an exit with the server
        ' unreachable keeps the window open, as the last test shows.
        Run(Sub() setNastaveni.tbNastaveni(0).SaveNetwork = False)
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub StartWithADatabaseOfAnotherPasswordShowsTheFailureAndReleasesItsFiles()
        DeleteDataFiles()
        ' Deleting the side file first means that the later exclusive open, which throws for a
        ' missing file, proves this start created it.
        IO.File.Delete(DataFile("KalendarRem.xml2"))
        NetworkSettings(21, True)
        Dim plain As String = IO.Path.GetTempFileName
        Dim remote As New dsDatabaze
        remote.tbPoznamky.AddtbPoznamkyRow(#12/16/2026#, "Jiné heslo")
        remote.WriteXml(plain)
        Call New FileEncryption("jine" & "pass2xmlfile").Encrypt(plain, Server.Database)
        ' Messages can already hold earlier messages, so the count taken before start lets the
        ' wait end only on a new one.
        Dim shown As Integer = Messages.Count
        Answer(DialogResult.No)
        Dim f As frmKalendar = StartCalendar(False)
        WaitFor(Function() Messages.Count > shown)
        Assert.EndsWith(NR & "Chcete přejít do nastavení synchronizace?", Messages.Last)
        Assert.False(Synchronized)
        ' The decrypted side file lies beside the program and is closed again.
        IO.File.Open(DataFile("KalendarRem.xml2"), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose()
        Run(Sub() setNastaveni.tbNastaveni(0).SaveNetwork = False)
        CloseCalendar(f)
    End Sub

    <Fact>
    Public Sub ExitUploadsTheEncryptedDatabaseOnTheSavedPort()
        DeleteDataFiles()
        NetworkSettings(2121, False)
        Server.Put(New dsDatabaze)
        ' Only the saved port serves: the server on 21 is stopped meanwhile.
        Server.Stop(21)
        Server.Start(2121)
        Try
            Dim f As frmKalendar = StartCalendar(False)
            WaitFor(Function() f.Text.EndsWith("(synchronizován)"))
            Run(Sub()
                    datumTed = #12/16/2026#
                    f.Propocet()
                    f._txtPoznamky_3.Text = "Na server"
                    f.smiKonec.PerformClick()
                End Sub)
            Assert.EndsWith("(uložen)", [Get](Function() f.Text))
            ' Server.Get decrypts with the shared key, so reading back the typed note shows the
            ' upload was encrypted as Put does it.
            Assert.Equal("Na server", Server.Get.tbPoznamky.FindByDatum(#12/16/2026#).Poznamka)
            ' Local saving is off in these settings, so no local database file is written on exit.
            Assert.False(IO.File.Exists(DataFile("KalendarDat.xml")))
        Finally
            ' Port 21 is restored in Finally, because the remaining tests share the fixture, even
            ' when an assertion above fails.
            Server.Stop(2121)
            Server.Start(21)
        End Try
    End Sub

    <Fact>
    Public Sub ExitWithTheServerStoppedOffersTheSettingsAndKeepsTheWindowOpen()
        DeleteDataFiles()
        NetworkSettings(98, True)
        Server.Put(New dsDatabaze)
        ' A server is started on 98 only so that the synchronisation at start succeeds; stopping
        ' it afterwards makes the upload on exit fail.
        Server.Start(98)
        Dim f As frmKalendar = StartCalendar(False)
        WaitFor(Function() f.Text.EndsWith("(synchronizován)"))
        Server.Stop(98)
        Answer(DialogResult.Yes)
        ' The click is posted rather than run, because it does not return while the settings
        ' dialog it opens is showing.
        Post(Sub() f.smiKonec.PerformClick())
        Dim d As frmSave = Dialog(Of frmSave)()
        Assert.Equal("Vzdálené uložení databáze se nezdařilo." & NR & "Chcete přejít do nastavení ukládání?", Messages.Last)
        Run(Sub() d.btnClose.PerformClick())
        WaitFor(Function() Not d.Visible)
        Assert.True([Get](Function() f.Visible))
        ' Saving to the server is turned off so that CloseCalendar does not meet the same failed
        ' upload again.
        Run(Sub() setNastaveni.tbNastaveni(0).SaveNetwork = False)
        CloseCalendar(f)
    End Sub
End Class
