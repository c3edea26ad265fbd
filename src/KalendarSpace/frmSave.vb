Imports System.Windows.Forms

Namespace KalendarSpace
Public Class frmSave

    ''' <summary>
    ''' Fills the dialog from the first row of the settings table; fields that are null or empty get
    ''' defaults rather than blanks.
    ''' </summary>
    Private Sub frmSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With setNastaveni.tbNastaveni.Item(0)
            txtLocal.Text = xmlNastaveni

            ckbLocal.Checked = .SaveLocal

            ' A null or empty server falls back to the placeholder host, which the remote path
            ' default below also uses.
            If .IsFTPserverNull Then
                txtFTP.Text = "ftp.server.cz"
            ElseIf .FTPserver = "" Then
                txtFTP.Text = "ftp.server.cz"
            Else
                txtFTP.Text = .FTPserver
            End If

            If .IsUsernameNull Then
                txtUser.Text = ""
            Else
                txtUser.Text = .Username
            End If

            If .IsPasswordNull Then
                mtbPass.Text = ""
            Else
                Dim Encryption As StringEncryption
                Encryption = New StringEncryption("")
                ' The stored password is kept encrypted; it is decrypted here only for display and
                ' is encrypted again in btnApply_Click.
                mtbPass.Text = Encryption.Decrypt(.Password)
            End If

            cbxType.SelectedIndex = .ConnType
            ' When WinName is "7", "Vista" or empty, the stored connection type is overridden with
            ' index 0 and the combo is locked; the same check is repeated wherever cbxType is
            ' re-enabled.
            If WinName = "7" Or WinName = "Vista" Or WinName = "" Then
                cbxType.SelectedIndex = 0
                cbxType.Enabled = False
            End If
            nudPort.Value = .ConnPort

            ' Without a stored path, the default is built from the server text, giving e.g.
            ' "ftp.server.cz/" followed by RemoteXmlName.
            If .IsConnStringNull Then
                txtNetwork.Text = txtFTP.Text & "/" & RemoteXmlName
            ElseIf .ConnString = "" Then
                txtNetwork.Text = txtFTP.Text & "/" & RemoteXmlName
            Else
                txtNetwork.Text = .ConnString
            End If
            ' Assigning this fires ckbNetwork_CheckedChanged only if the value actually changes,
            ' and that handler is what enables or disables the network fields.
            ckbNetwork.Checked = .SaveNetwork
        End With

    End Sub

    Private Sub ckbLocal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbLocal.CheckedChanged

        ckbLocal.Font = New Font("Microsoft Sans Serif", 8, If(ckbLocal.Checked, FontStyle.Bold, FontStyle.Regular))

        ' At least one storage target must stay selected; re-checking ckbLocal here re-enters this
        ' handler, which then finds it checked and stops.
        If Not ckbNetwork.Checked And Not ckbLocal.Checked Then
            ckbLocal.Checked = True
        End If

    End Sub

    Private Sub ckbNetwork_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbNetwork.CheckedChanged

        ckbNetwork.Font = New Font("Microsoft Sans Serif", 8, If(ckbNetwork.Checked, FontStyle.Bold, FontStyle.Regular))

        txtNetwork.Enabled = ckbNetwork.Checked
        txtUser.Enabled = ckbNetwork.Checked
        mtbPass.Enabled = ckbNetwork.Checked
        txtFTP.Enabled = ckbNetwork.Checked
        cbxType.Enabled = ckbNetwork.Checked
        nudPort.Enabled = ckbNetwork.Checked

        ' Re-applies the WinName lock, because the line above may have just re-enabled cbxType.
        If WinName = "7" Or WinName = "Vista" Or WinName = "" Then
            cbxType.Enabled = False
        End If

        ' Unchecking network while local is off forces local back on, so both targets can never be
        ' off together.
        If Not ckbNetwork.Checked And Not ckbLocal.Checked Then
            ckbLocal.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Locks or unlocks the network fields and btnApply while the connection test runs, and changes
    ''' the window title to show the test state.
    ''' </summary>
    Private Sub onoff(ByVal SetOn As Boolean)

        txtNetwork.Enabled = SetOn
        txtUser.Enabled = SetOn
        mtbPass.Enabled = SetOn
        txtFTP.Enabled = SetOn
        cbxType.Enabled = SetOn
        nudPort.Enabled = SetOn

        If WinName = "7" Or WinName = "Vista" Or WinName = "" Then
            cbxType.Enabled = False
        End If
        btnApply.Enabled = SetOn
        Me.Text = If(SetOn, "Ukládání", "Ukládání - probíhá test")
        ' Lets the form repaint its disabled state before the FTP calls below block the UI thread.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Normalises the remote path so it names a file ending in "Rem.xml", for example
    ''' "srv/data/kal.xml" becomes "srv/data/kalRem.xml", and "srv/data" becomes "srv/data/"
    ''' followed by RemoteXmlName.
    ''' </summary>
    Private Sub txtNetwork_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNetwork.LostFocus

        If txtNetwork.Text.ToLower.EndsWith(".xml") Then
            ' The comparison ignores case, so a name such as "kalREM.xml" is left as typed.
            If Not txtNetwork.Text.ToLower.EndsWith("rem.xml") Then
                txtNetwork.Text = txtNetwork.Text.Substring(0, txtNetwork.Text.Length - 4) & "Rem.xml"
            End If
        Else
            txtNetwork.Text &= If(txtNetwork.Text.EndsWith("/") Or txtNetwork.Text.EndsWith("\"), "", "/")
            txtNetwork.Text &= RemoteXmlName
        End If

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        Dim dir() As String
        Dim ftpCon As KFTP
        Dim Encryption As StringEncryption
        Dim found As Boolean
        Dim tstStr As String
        Dim sbd As String
        Dim fle As String

        With setNastaveni.tbNastaveni.Item(0)
            If ckbNetwork.Checked Then
                ' Network saving needs every field filled; this early exit also skips storing
                ' SaveLocal at the end.
                If txtNetwork.Text = "" Or txtUser.Text = "" Or mtbPass.Text = "" Or txtFTP.Text = "" Then
                    MessageBox.Show("Žádná pole nastavení síťového disku nesmí zůstat prázdná.", "Nastavení síťového disku", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                txtNetwork.Text = txtNetwork.Text.Replace("\", "/")
                dir = Split(txtNetwork.Text, "/")
                ' The last path segment becomes the remote file name, and the local copy xmlRemote
                ' is renamed to match in its existing folder.
                RemoteXmlName = dir(UBound(dir))
                xmlRemote = GetPath(xmlRemote) & "\" & RemoteXmlName

                onoff(False)
                ftpCon = New KFTP
                Try
                    If ftpCon.ConnectToServer(txtFTP.Text, CInt(nudPort.Value), If(cbxType.SelectedIndex = 1, KFTP.ConnectionModes.Active, KFTP.ConnectionModes.Passive), txtUser.Text, mtbPass.Text) Then
                        ' Changes directory through each segment, skipping the segment equal to
                        ' the server text and the file name; for "ftp.server.cz/data/kalRem.xml"
                        ' only "data" is entered.
                        For Each sbd In dir
                            If sbd <> txtFTP.Text And sbd <> RemoteXmlName Then
                                If Not ftpCon.SetWorkingDir(sbd) Then
                                    ftpCon.CloseConnection()
                                    onoff(True)
                                    MessageBox.Show("Adresář " & "´" & sbd & "´" & " na síťovém disku neexistuje.", "Test připojení", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Exit Sub
                                End If
                            End If
                        Next
                    Else
                        ftpCon.CloseConnection()
                        onoff(True)
                        MessageBox.Show("Nepodařilo se připojit k FTP serveru.", "Test připojení", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    found = False
                    ' The listing is taken from the directory entered above, so found means the
                    ' database file already exists there.
                    If ftpCon.GetFileList IsNot Nothing Then
                        For Each fle In ftpCon.GetFileList
                            If fle = RemoteXmlName Then
                                found = True
                            End If
                        Next
                    End If

                    ' Settings are saved once the connection and directories succeed, before the
                    ' user is asked about synchronising, so declining still keeps them.
                    .SaveNetwork = True
                    .FTPserver = txtFTP.Text
                    .Username = txtUser.Text
                    Encryption = New StringEncryption("")
                    .Password = Encryption.Encrypt(mtbPass.Text)
                    .ConnType = cbxType.SelectedIndex
                    .ConnPort = CInt(nudPort.Value)
                    .ConnString = txtNetwork.Text

                    tstStr = "Test připojení byl úspěšný." & NR & "Nastavení bylo uloženo."
                    If found Then
                        If MessageBox.Show(tstStr & NR & NR & "Umístění již obsahuje databázi." & NR & "Provézt synchronizaci?", "Test připojení", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                            ' The old local copy is removed first so that GetFile writes a fresh
                            ' download, which proSynchronize then merges.
                            KillFile(xmlRemote, True)
                            If ftpCon.GetFile(GetPath(xmlRemote), RemoteXmlName) Then
                                My.Forms.frmKalendar.proSynchronize()
                            Else
                                MessageBox.Show("Databázi se nepodařilo stáhnout.", "Test připojení", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If
                    Else
                        MessageBox.Show(tstStr, "Test připojení", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' With no remote database present, nothing is downloaded and Synchronized
                        ' is set directly.
                        Synchronized = True
                    End If
                    ftpCon.CloseConnection()
                    onoff(True)
                Catch ex As Exception
                    ' Any exception closes the connection and unlocks the form; unlike the exits
                    ' above, execution then continues to store SaveLocal.
                    ftpCon.CloseConnection()
                    onoff(True)
                    MessageBox.Show(ex.Message, "Test připojení", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' Turning network saving off also clears the stored and displayed password.
                .SaveNetwork = False
                .Password = ""
                mtbPass.Text = ""
            End If

            .SaveLocal = ckbLocal.Checked
        End With

    End Sub

End Class
End Namespace
