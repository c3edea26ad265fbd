' Loads, shows, prints and saves the main calendar window, and merges a remotely stored copy of
' the database into the local one. On load the form restores its saved position, moves the shift
' counter forward when a new year has begun, and fills its data. Once shown, it starts the remote
' synchronization on a background worker, which ends in proSynchronize. On closing it writes the
' database to XML, encrypts it and uploads it over FTP. After closing it stores the window
' position and either writes the database to disk or deletes it. MeCaption holds the base caption,
' and status suffixes are added to it and later compared against it.
Imports System.Drawing.Printing

Namespace KalendarSpace
Partial Public Class frmKalendar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Merges the decrypted remote XML into setDatabaze, matching birthdays by name and notes by
    ''' date through the FindBy lookups. A row found only remotely is added locally. A row whose
    ''' value differs is recorded in Synchronizing with Change set to True. A row found only locally
    ''' is recorded without setting Change. The remote file must already be downloaded to xmlRemote
    ''' in encrypted form.
    ''' </summary>
    Public Sub proSynchronize()
        Dim password As String
        ' Slot 0 is never filled, and entries are appended from index 1, so the upper bound equals
        ' the number of recorded entries.
        ReDim Synchronizing(0)
        'rozsifrovat
        Dim Encryption As New StringEncryption("")
        ' The stored settings password is decrypted first, because the file key is derived from
        ' it.
        password = Encryption.Decrypt(setNastaveni.tbNastaveni(0).Password)
        Dim FileCrypt As New FileEncryption(AddPartPass(password))
        ' The key is built with the same AddPartPass rule used when uploading in FormClosing, so
        ' the two must stay in step for the file to decrypt.
        FileCrypt.Decrypt(xmlRemote, xmlRemote & "2")
        'smazat puvodni
        KillFile(xmlRemote, True)
        ' VB Rename fails when the target exists, which is why the encrypted original is deleted
        ' first and the decrypted copy then takes its name.
        Rename(xmlRemote & "2", xmlRemote)

        'Naplnit dataset s rozsifrovanym xml
        Dim setSynch As New dsDatabaze
        setSynch.ReadXml(xmlRemote)

        For Each tbSynchRow As dsDatabaze.tbNarozeninyRow In setSynch.tbNarozeniny
            ' Jmeno is the lookup key, so a changed name counts as one row removed and one row
            ' added, not as an update.
            Dim tbDataRow As dsDatabaze.tbNarozeninyRow = setDatabaze.tbNarozeniny.FindByJmeno(tbSynchRow.Jmeno)
            If IsNothing(tbDataRow) Then
                'pokud take zaznam neni v aktualni databazi, pridam ho
                setDatabaze.tbNarozeniny.AddtbNarozeninyRow(tbSynchRow.Jmeno, tbSynchRow.Datum)
            ElseIf tbDataRow.Datum <> tbSynchRow.Datum Then
                'na zaznam je updated, ulozit do vyjimky
                ReDim Preserve Synchronizing(Synchronizing.GetUpperBound(0) + 1)
                ' Records the local date in datZaznam and the remote date in datZaznamChange, so
                ' the conflict can be resolved later in frmSynch.
                With Synchronizing(Synchronizing.GetUpperBound(0))
                    .ID = "Narozeniny"
                    .strID = tbSynchRow.Jmeno
                    .datZaznam = tbDataRow.Datum
                    .datZaznamChange = tbSynchRow.Datum
                    .Change = True
                End With
            End If
        Next
        'zjistit, jestli u me neco neni a tudiz pokud mam pridou
        For Each tbDataRow As dsDatabaze.tbNarozeninyRow In setDatabaze.tbNarozeniny
            ' Rows added by the previous loop have a remote match, so they are never reported here
            ' as local-only.
            Dim tbSynchRow As dsDatabaze.tbNarozeninyRow = setSynch.tbNarozeniny.FindByJmeno(tbDataRow.Jmeno)
            If IsNothing(tbSynchRow) Then
                'na vzdalenem zaznam neexistuje ulozit do vyjimky
                ReDim Preserve Synchronizing(Synchronizing.GetUpperBound(0) + 1)
                ' Change is left unset, which marks this as a local-only entry rather than a
                ' conflict.
                With Synchronizing(Synchronizing.GetUpperBound(0))
                    .ID = "Narozeniny"
                    .strID = tbDataRow.Jmeno
                    .datZaznam = tbDataRow.Datum
                End With
            End If
        Next

        'u poznamek
        For Each tbSynchRow As dsDatabaze.tbPoznamkyRow In setSynch.tbPoznamky
            ' Notes are keyed by date: at most one note per day is compared.
            Dim tbDataRow As dsDatabaze.tbPoznamkyRow = setDatabaze.tbPoznamky.FindByDatum(tbSynchRow.Datum)
            If IsNothing(tbDataRow) Then
                'pokud take zaznam neni v aktualni databazi, pridam ho
                setDatabaze.tbPoznamky.AddtbPoznamkyRow(tbSynchRow.Datum, tbSynchRow.Poznamka)
            ElseIf tbDataRow.Poznamka <> tbSynchRow.Poznamka Then
                'na zaznam je updated, ulozit do vyjimky
                ReDim Preserve Synchronizing(Synchronizing.GetUpperBound(0) + 1)
                ' The local and remote texts are kept side by side so that either can be chosen
                ' later.
                With Synchronizing(Synchronizing.GetUpperBound(0))
                    .ID = "Poznamky"
                    .datID = tbSynchRow.Datum
                    .strZaznam = tbDataRow.Poznamka
                    .strZaznamChange = tbSynchRow.Poznamka
                    .Change = True
                End With
            End If
        Next
        'zjistit, jestli u me neco neni a tudiz pokud mam pridou
        For Each tbDataRow As dsDatabaze.tbPoznamkyRow In setDatabaze.tbPoznamky
            Dim tbSynchRow As dsDatabaze.tbPoznamkyRow = setSynch.tbPoznamky.FindByDatum(tbDataRow.Datum)
            If IsNothing(tbSynchRow) Then
                'na vzdalenem zaznam neexistuje ulozit do vyjimky
                ReDim Preserve Synchronizing(Synchronizing.GetUpperBound(0) + 1)
                ' A local note missing remotely is only recorded and is not removed, so it stays
                ' in setDatabaze.
                With Synchronizing(Synchronizing.GetUpperBound(0))
                    .ID = "Poznamky"
                    .datID = tbDataRow.Datum
                    .strZaznam = tbDataRow.Poznamka
                End With
            End If
        Next

        'smazat puvodni
        KillFile(xmlRemote, True)

        ' Marks the session as synchronized. FormClosing reads this flag to decide whether to ask
        ' before uploading.
        Text = MeCaption & " (synchronizován)"
        Synchronized = True
        ' An upper bound above 0 means at least one conflict or local-only row exists. For
        ' example, one changed birthday and one local-only note give an upper bound of 2, and
        ' frmSynch opens without blocking.
        If Synchronizing.GetUpperBound(0) > 0 Then
            Dim Synchr As New frmSynch
            Synchr.Show()
        End If

        ' Saves the notes and redraws the week, then rebuilds the birthday combo box so that rows
        ' added from the remote copy appear.
        saveNotes(True)
        Propocet()
        ReloadComboBoxNarozenin()
    End Sub
    ''' <summary>
    ''' Derives the file-encryption key from the user's password by appending a fixed suffix. Both
    ''' directions of the remote transfer call this.
    ''' </summary>
    Private Function AddPartPass(ByVal Pass As String) As String
        AddPartPass = Pass & "pass2xmlfile"
    End Function
    ''' <summary>
    ''' Handles a left-button drag on any of the three header labels. The darker colour is set
    ''' before ReleaseCapture and SendMessage and restored after them, so the labels show the darker
    ''' colour only while that call runs.
    ''' </summary>
    Private Sub MoveForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTyden.MouseMove, lblRok.MouseMove, lblHlavniNadpis.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim ColorLBL1 As System.Drawing.Color = System.Drawing.Color.FromArgb(222, 128, 0)
            Dim ColorLBL2 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 128, 0)
            lblTyden.BackColor = ColorLBL1
            lblHlavniNadpis.BackColor = ColorLBL1
            lblRok.BackColor = ColorLBL1

            ReleaseCapture()
            SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)

            lblTyden.BackColor = ColorLBL2
            lblHlavniNadpis.BackColor = ColorLBL2
            lblRok.BackColor = ColorLBL2
        End If
    End Sub
    ''' <summary>
    ''' Sets the caption from the assembly file version and stores it in MeCaption, so later status
    ''' suffixes can be added to it and removed again.
    ''' </summary>
    Private Sub frmKalendar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ser As Integer
        Dim VersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo _
         (System.Reflection.Assembly.GetExecutingAssembly.Location)
        Text = "Kalendář  " & VersionInfo.FileMajorPart & "." & VersionInfo.FileMinorPart & "." & VersionInfo.FileBuildPart
        MeCaption = Text

        VersionInfo = Nothing
        ' Colours are applied only when the settings contain a colour table. Otherwise the
        ' designer colours remain.
        If setNastaveni.Tables.Contains("tbBarvy") Then
            ChangeColours()
        End If
        smiFind.Checked = False
        ShowFind(False)

        '<nastavit posledni pozici okna>
        With setNastaveni.tbNastaveni(0)
            ' A stored position is kept only if the form fits on the primary work area. With a
            ' width of 1920 and a form 800 wide, Left must be between 1 and 1120; otherwise the
            ' current position is written back before it is applied.
            If .Left < 1 Or .Left > (Screen.PrimaryScreen.WorkingArea.Width - Width) Then
                .Left = Left
            End If
            If .Top < 1 Or .Top > (Screen.PrimaryScreen.WorkingArea.Height - Height) Then
                .Top = Top
            End If
            Left = .Left
            Top = .Top
        '</nastavit posledni pozici okna>

        '<Kontrola sluzeb>
            If .SerFirst <> 0 AndAlso .SerYear <> Year(Now) Then
                'JE to jino nez novy rok, ZMENIT
                'do promenne SER davam rozdil o pocet sluzeb v mezidobi
                For a = 0 To Year(Now) - .SerYear - 1
                    ' Each elapsed year adds its full length, 1 January to 1 January. The
                    ' "d.m.yyyy" strings are parsed by CDate under the current culture.
                    ser += CInt(DateDiff(DateInterval.Day, CDate("1.1." & (.SerYear + a)), CDate("1.1." & (.SerYear + a + 1))))
                Next
                ' Days from the old first day to the new 1 January are ser - SerFirst + 1, so the
                ' new first day is a value from 1 to SerNext. A SerNext of zero makes Mod throw.
                ' With SerFirst 5, SerNext 7 and ser 365, 360 Mod 7 is 3 and SerFirst becomes 4.
                .SerFirst = .SerNext - (ser - .SerFirst) Mod .SerNext 'ze zbytku to nastavim na sluzbu
                ' Storing the current year makes the adjustment run at most once per year.
                .SerYear = Now.Year
                MsgBox("Služby byly automaticky přenastaveny vzhledem k novému roku.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Text)
            End If
            '</Kontrola sluzeb>

            If IsFile(.Picture) Then
                ' Falls back to the image in picZ when the configured picture file is missing.
                picP.Image = Image.FromFile(.Picture)
            Else
                picP.Image = picZ.Image
            End If
            '<Shutdown counter>
            If .Launch > 2 And StartWithWin Then
                ' The shutdown timer runs only when the launch count is above 2 and the
                ' application started with Windows. smiLaunch_Click stops it again.
                timShut.Enabled = True
            End If
            '</Shutdown counter>
        End With
        '<Zavolání sub loadData nahrazuje stávající podprogram pro načítání polí>
        loadData()
        ' Lets pending paint messages run before Propocet fills the week starting from today.
        Application.DoEvents()

        datumTed = Today
        Propocet()

        '<casovac ZJS
        ZJShareMem.Open("ZJS")
        timZJS.Enabled = True
        '</casovac ZJS
    End Sub

    Private Sub frmKalendar_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The loop includes pocJmen itself, so Jmen must hold pocJmen + 1 entries.
        For a = 0 To pocJmen
            cboJmen.Items.Add(Jmen(a).Jmeno)
        Next

        ReloadComboBoxNarozenin()

        '<Je požadavek na vzdalene ukladani
        If setNastaveni.tbNastaveni(0).SaveNetwork Then
            ' The background worker performs the download, and smiSave stays disabled while the
            ' download runs.
            Text = MeCaption & " -probíhá vzdálená synchronizace"
            smiSave.Enabled = False
            threadSynch.RunWorkerAsync()
        End If
        '</Je požadavek na vzdalene ukladani
    End Sub

    ''' <summary>
    ''' Rebuilds the birthday combo box from setDatabaze. With no rows, the box is only disabled,
    ''' and its old items are not cleared.
    ''' </summary>
    Public Sub ReloadComboBoxNarozenin()
        'pokud je radek roven 0, vyhodime comboBox 
        If setDatabaze.tbNarozeniny.Rows.Count = 0 Then
            cboNaroz.Enabled = False
        Else
            cboNaroz.Enabled = True

            cboNaroz.Items.Clear()

            '<Napunovat combobox jmeny s narozeninami>
            For Each vstup As dsDatabaze.tbNarozeninyRow In setDatabaze.tbNarozeniny
                cboNaroz.Items.Add(vstup.Jmeno)
            Next
        End If
    End Sub

    Private Sub frmKalendar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Notes are saved on every close, even when the remote upload is skipped or fails.
        With setNastaveni.tbNastaveni(0)

            '<ulozeni poznamek pred vzdalenym ulozenim>
            saveNotes(False)
            '</ulozeni poznamek pred vzdalenym ulozenim>

            If .SaveNetwork Then
                ' Answering Yes skips the upload entirely, because uploading an unsynchronized
                ' copy would replace the remote data with local data only.
                If Synchronized = False Then
                    If MessageBox.Show("Při startu nebyla provedena vzdálená synchronizace." & NR & "Chcete uložení na vzdálený server vynechat?", "Vzdálené ukládání", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                End If
                Text = MeCaption & " -probíhá vzdálené ukládání"

                ' ConnString is split on "/". Each segment other than the server name and the
                ' remote file name is entered in order as a working directory. With
                ' "host/a/b/file" and host as the server, the code enters a and then b.
                Dim setpath() As String = Split(.ConnString, "/", , CompareMethod.Binary)

                Dim FTPU As New KFTP
                Try
                    Dim Encryption As New StringEncryption("")
                    Dim password As String = Encryption.Decrypt(.Password)
                    ' ConnType 1 selects active mode and any other value selects passive.
                    If FTPU.ConnectToServer(.FTPserver, .ConnPort, If(.ConnType = 1, KFTP.ConnectionModes.Active, KFTP.ConnectionModes.Passive), .Username, password) Then
                        For Each pth As String In setpath
                            If pth <> .FTPserver And pth <> RemoteXmlName Then
                                If FTPU.SetWorkingDir(pth) = False Then
                                    ' An empty message here selects the generic failure text in
                                    ' the Catch block.
                                    Throw New Exception("")
                                End If
                            End If
                        Next
                    Else
                        Throw New Exception("")
                    End If

                    '<smazat lokalni xml>
                    KillFile(xmlRemote, True)
                    '</smazat lokalni xml>

                    setDatabaze.WriteXml(xmlRemote)

                    Dim FileCrypt As New FileEncryption(AddPartPass(password))
                    FileCrypt.Encrypt(xmlRemote, xmlRemote & "2")
                    '<smazat lokalni xml>
                    KillFile(xmlRemote, True)
                    '</smazat lokalni xml>
                    Rename(xmlRemote & "2", xmlRemote)

                    ' The remote file is deleted before the new copy is uploaded. If PutFile
                    ' fails, the Catch block runs.
                    FTPU.DeleteFile(RemoteXmlName)
                    If FTPU.PutFile(xmlRemote, RemoteXmlName) = False Then
                        Throw New Exception("")
                    End If
                    '<smazat lokalni xml>
                    KillFile(xmlRemote, True)
                    '</smazat lokalni xml>

                    Text = MeCaption & " (uložen)"
                    FTPU.CloseConnection()
                Catch ex As Exception
                    FTPU.CloseConnection()
                    ' Resets the caption, so frmKalendar_Closed will not treat the database as
                    ' uploaded.
                    Text = MeCaption
                    Dim ErrT As String = If(ex.Message = "", "Vzdálené uložení databáze se nezdařilo.", ex.Message)
                    If MessageBox.Show(ErrT & NR & "Chcete přejít do nastavení ukládání?", "Vzdálené ukládání", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Dim Save As New frmSave
                        Save.ShowDialog(Me)
                        Save.Dispose()
                        ' The close is cancelled only when the user opens the save settings, which
                        ' keeps the form open for another attempt.
                        e.Cancel = True
                    End If
                End Try
            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs after closing has not been cancelled. It saves the window position and settings. With
    ''' SaveLocal off, the local database file is deleted only after a successful upload, which the
    ''' caption shows.
    ''' </summary>
    Private Sub frmKalendar_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        With setNastaveni.tbNastaveni(0)
            .Left = Left
            .Top = Top
            setNastaveni.WriteXml(xmlNastaveni)
            If .SaveLocal Then
                setDatabaze.WriteXml(xmlDatabaze)
            ElseIf Text = MeCaption & " (uložen)" Then
                KillFile(xmlDatabaze, True)
            End If
        End With
    End Sub
    Private Sub smiDalsi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiDalsi.Click
        TydenDalsi()
    End Sub
    Private Sub smiDnesek_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiDnesek.Click
        ' Returns the displayed week to today's date and redraws it.
        datumTed = Today
        Propocet()
    End Sub
    Private Sub smiEditace_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiEditace.Click
        Dim frmEdt As New frmEditace
        frmEdt.ShowDialog(Me)
        frmEdt.Dispose()
    End Sub
    Private Sub smiKonec_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiKonec.Click
        Close()
    End Sub
    Private Sub smiUpominky_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiUpominky.Click
        Dim frmObv As New frmPoznamky
        frmObv.ShowDialog(Me)
        frmObv.Dispose()
    End Sub
    Private Sub smiSluzby_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiSluzby.Click
        Dim frmSluz As New frmSluzby
        frmSluz.ShowDialog(Me)
        frmSluz.Dispose()
    End Sub
    Private Sub smiTisk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiTisk.Click
        ' The window image is captured before the preview opens, so the printout shows the form as
        ' it looked on screen.
        CaptureScreen()
        Dim PrnDoc As New PrintDocument
        AddHandler PrnDoc.PrintPage, AddressOf pdcTisk_PrintPage
        PrnDoc.DocumentName = "Kalendář_" & datumTed
        Dim PrtPreview As New PrintPreviewDialog
        PrtPreview.Document = PrnDoc
        PrtPreview.WindowState = FormWindowState.Maximized
        If PrtPreview.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' memoryImage is disposed only after the preview closes, because pdcTisk_PrintPage
            ' draws from it during both preview and printing.
            PrnDoc.Print()
        End If
        memoryImage.Dispose()
        PrtPreview.Dispose()
    End Sub
    Private Sub smiZpatky_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smiZpatky.Click
        TydenZpatky()
    End Sub
    ''' <summary>
    ''' Each note box grows upward by 8 pixels and switches to a bold font while focused. Leave must
    ''' reverse exactly the same 8 pixels, or the boxes drift.
    ''' </summary>
    Private Sub txtPoznamky_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _txtPoznamky_1.Enter, _txtPoznamky_2.Enter, _txtPoznamky_3.Enter, _txtPoznamky_4.Enter, _txtPoznamky_5.Enter, _txtPoznamky_6.Enter, _txtPoznamky_7.Enter
        Dim eSender As TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        eSender.Top = eSender.Top - 8
        eSender.Height = eSender.Height + 8
        eSender.Font = New Font("Arial", 8, FontStyle.Bold)
    End Sub
    Private Sub txtPoznamky_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _txtPoznamky_1.Leave, _txtPoznamky_2.Leave, _txtPoznamky_3.Leave, _txtPoznamky_4.Leave, _txtPoznamky_5.Leave, _txtPoznamky_6.Leave, _txtPoznamky_7.Leave
        Dim eSender As TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        eSender.Top = eSender.Top + 8
        eSender.Height = eSender.Height - 8
        eSender.Font = New Font("Arial Narrow", 11, FontStyle.Regular)
    End Sub
    Private Sub CaptureScreen()
        ' The form is brought to the front and allowed to repaint, so the copied screen pixels are
        ' the form's own.
        Me.TopMost = True
        Application.DoEvents()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' The bitmap has the full form size, but BitBlt copies only the client rectangle from its
        ' top-left corner.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        BitBlt(dc2, 0, 0, ClientRectangle.Width, ClientRectangle.Height, dc1, 0, 0, 13369376)
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        ' Disposed here: Mono's finalizer would release them after memoryImage and crash.
        memoryGraphics.Dispose()
        myGraphics.Dispose()
        Me.TopMost = False
    End Sub
    Private Sub pdcTisk_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Zarovnaní na šírku A4 je 827 -34 (okraje) vyste (A4) 1169 -velikost samplu
        e.Graphics.DrawImage(memoryImage, CInt((827 - memoryImage.Width - 35) / 2), 80)
        e.Graphics.DrawString("Tisk dne " & Now, New Drawing.Font("Arial", 8, FontStyle.Bold), Brushes.Orange, CInt((827 - memoryImage.Width - 35) / 2), 65)
        ' The caption text is right-aligned by placing it 160 units before the image's right edge.
        e.Graphics.DrawString(Text & " by Petr Dvořák", New Drawing.Font("Arial", 8, FontStyle.Bold), Brushes.Orange, CInt(((827 - memoryImage.Width - 35) / 2) + memoryImage.Width - 160), 65)
    End Sub
    Private Sub smiAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smiAbout.Click
        Dim frmVyr As New frmVyrobil
        frmVyr.ShowDialog(Me)
        frmVyr.Dispose()
    End Sub
    Private Sub smiShortcuts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smiShortcuts.Click
        Dim frmKeys As New frmKeys
        frmKeys.ShowDialog(Me)
        frmKeys.Dispose()
    End Sub
    Private Sub smiLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smiLaunch.Click
        ' Stops the shutdown countdown before the launch dialog opens and restores the base
        ' caption afterwards.
        timShut.Enabled = False
        Dim frmSpust As New frmLaunch
        frmSpust.ShowDialog(Me)
        frmSpust.Dispose()
        Text = MeCaption
    End Sub
    Private Sub smiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smiSave.Click
        Dim frmSave As New frmSave
        frmSave.ShowDialog(Me)
        frmSave.Dispose()
    End Sub
    Private Sub smiColours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smiColours.Click
        Dim frmBarva As New frmBarvy
        frmBarva.ShowDialog(Me)
        frmBarva.Dispose()
        ' The new colours are reapplied after the dialog closes.
        ChangeColours()
    End Sub
    ''' <summary>
    ''' Maps a column name and a row from 1 to 7 onto one of the seven day controls. A row outside 1
    ''' to 7 is silently ignored, and an unknown column shows a message box.
    ''' </summary>
    Private Sub setText(ByVal dSloupec As String, ByVal dRadek As Integer, ByVal dText As String)
        Select Case dSloupec
            Case "den"
                Select Case dRadek
                    Case 1
                        _lblDen_1.Text = dText
                    Case 2
                        _lblDen_2.Text = dText
                    Case 3
                        _lblDen_3.Text = dText
                    Case 4
                        _lblDen_4.Text = dText
                    Case 5
                        _lblDen_5.Text = dText
                    Case 6
                        _lblDen_6.Text = dText
                    Case 7
                        _lblDen_7.Text = dText
                End Select
            Case "jmeniny"
                Select Case dRadek
                    Case 1
                        _lblJmeniny_1.Text = dText
                    Case 2
                        _lblJmeniny_2.Text = dText
                    Case 3
                        _lblJmeniny_3.Text = dText
                    Case 4
                        _lblJmeniny_4.Text = dText
                    Case 5
                        _lblJmeniny_5.Text = dText
                    Case 6
                        _lblJmeniny_6.Text = dText
                    Case 7
                        _lblJmeniny_7.Text = dText
                End Select
            Case "narozeniny"
                Select Case dRadek
                    Case 1
                        _lblNarozeniny_1.Text = dText
                    Case 2
                        _lblNarozeniny_2.Text = dText
                    Case 3
                        _lblNarozeniny_3.Text = dText
                    Case 4
                        _lblNarozeniny_4.Text = dText
                    Case 5
                        _lblNarozeniny_5.Text = dText
                    Case 6
                        _lblNarozeniny_6.Text = dText
                    Case 7
                        _lblNarozeniny_7.Text = dText
                End Select
            Case "svatky"
                Select Case dRadek
                    Case 1
                        _lblSvatky_1.Text = dText
                    Case 2
                        _lblSvatky_2.Text = dText
                    Case 3
                        _lblSvatky_3.Text = dText
                    Case 4
                        _lblSvatky_4.Text = dText
                    Case 5
                        _lblSvatky_5.Text = dText
                    Case 6
                        _lblSvatky_6.Text = dText
                    Case 7
                        _lblSvatky_7.Text = dText
                End Select
            Case "poznamky"
                Select Case dRadek
                    Case 1
                        _txtPoznamky_1.Text = dText
                    Case 2
                        _txtPoznamky_2.Text = dText
                    Case 3
                        _txtPoznamky_3.Text = dText
                    Case 4
                        _txtPoznamky_4.Text = dText
                    Case 5
                        _txtPoznamky_5.Text = dText
                    Case 6
                        _txtPoznamky_6.Text = dText
                    Case 7
                        _txtPoznamky_7.Text = dText
                End Select
            Case Else
                MsgBox("Špatný sloupec: " & dSloupec)
        End Select
    End Sub
    ''' <summary>
    ''' "den" has no case here, so passing it reaches the message box.
    ''' </summary>
    Private Sub setFont(ByVal dSloupec As String, ByVal dRadek As Integer, ByVal dFont As Font)
        Select Case dSloupec
            Case "jmeniny"
                Select Case dRadek
                    Case 1
                        _lblJmeniny_1.Font = dFont
                    Case 2
                        _lblJmeniny_2.Font = dFont
                    Case 3
                        _lblJmeniny_3.Font = dFont
                    Case 4
                        _lblJmeniny_4.Font = dFont
                    Case 5
                        _lblJmeniny_5.Font = dFont
                    Case 6
                        _lblJmeniny_6.Font = dFont
                    Case 7
                        _lblJmeniny_7.Font = dFont
                End Select
            Case "narozeniny"
                Select Case dRadek
                    Case 1
                        _lblNarozeniny_1.Font = dFont
                    Case 2
                        _lblNarozeniny_2.Font = dFont
                    Case 3
                        _lblNarozeniny_3.Font = dFont
                    Case 4
                        _lblNarozeniny_4.Font = dFont
                    Case 5
                        _lblNarozeniny_5.Font = dFont
                    Case 6
                        _lblNarozeniny_6.Font = dFont
                    Case 7
                        _lblNarozeniny_7.Font = dFont
                End Select
            Case "svatky"
                Select Case dRadek
                    Case 1
                        _lblSvatky_1.Font = dFont
                    Case 2
                        _lblSvatky_2.Font = dFont
                    Case 3
                        _lblSvatky_3.Font = dFont
                    Case 4
                        _lblSvatky_4.Font = dFont
                    Case 5
                        _lblSvatky_5.Font = dFont
                    Case 6
                        _lblSvatky_6.Font = dFont
                    Case 7
                        _lblSvatky_7.Font = dFont
                End Select
            Case "poznamky"
                Select Case dRadek
                    Case 1
                        _txtPoznamky_1.Font = dFont
                    Case 2
                        _txtPoznamky_2.Font = dFont
                    Case 3
                        _txtPoznamky_3.Font = dFont
                    Case 4
                        _txtPoznamky_4.Font = dFont
                    Case 5
                        _txtPoznamky_5.Font = dFont
                    Case 6
                        _txtPoznamky_6.Font = dFont
                    Case 7
                        _txtPoznamky_7.Font = dFont
                End Select
            Case Else
                MsgBox("Špatný sloupec: " & dSloupec)
        End Select
    End Sub
    ''' <summary>
    ''' Only the day labels change colour in this method.
    ''' </summary>
    Private Sub setForeColor(ByVal dRadek As Integer, ByVal dColor As System.Drawing.Color)
        Select Case dRadek
            Case 1
                _lblDen_1.ForeColor = dColor
            Case 2
                _lblDen_2.ForeColor = dColor
            Case 3
                _lblDen_3.ForeColor = dColor
            Case 4
                _lblDen_4.ForeColor = dColor
            Case 5
                _lblDen_5.ForeColor = dColor
            Case 6
                _lblDen_6.ForeColor = dColor
            Case 7
                _lblDen_7.ForeColor = dColor
        End Select
    End Sub
    ''' <summary>
    ''' Stores the row's date in the note box's Tag, so each box knows which day its note belongs
    ''' to.
    ''' </summary>
    Private Sub setTag(ByVal dRadek As Integer, ByVal dText As Date)
        Select Case dRadek
            Case 1
                _txtPoznamky_1.Tag = dText
            Case 2
                _txtPoznamky_2.Tag = dText
            Case 3
                _txtPoznamky_3.Tag = dText
            Case 4
                _txtPoznamky_4.Tag = dText
            Case 5
                _txtPoznamky_5.Tag = dText
            Case 6
                _txtPoznamky_6.Tag = dText
            Case 7
                _txtPoznamky_7.Tag = dText
        End Select
    End Sub

End Class
End Namespace
