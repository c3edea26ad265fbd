' Lets the user edit named color profiles for the calendar window; each profile is a row of
' tbBarvy in the shared settings dataset, holding a name and nine colors stored as ARGB integers.
' On load the form makes sure at least one profile exists and fills the profile combo. Through the
' combo's selection event it then paints one editable "New" label and one reference "Def" label
' per color from the chosen row. Clicking a New label changes or resets its color, and releasing
' the mouse copies that color onto matching controls of frmKalendar as a live preview. OK writes
' the edited colors back into the selected row, records that profile as current and saves the
' whole settings dataset.
Namespace KalendarSpace
Public Class frmBarvy

    Private Sub frmBarvy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same hint goes on all nine editable labels, matching the left-click and right-click
        ' branches of lbl_MouseClick.
        Dim sInfo As String = "Levým klikem si můžete vybrat barvu." & vbLf & "Pravým klikem nastavíte výchozí barvu."

        tip.SetToolTip(lblMesicNew, sInfo)
        tip.SetToolTip(lblHlavaNew, sInfo)
        tip.SetToolTip(lblDenNew, sInfo)
        tip.SetToolTip(lblNazevNew, sInfo)
        tip.SetToolTip(lblNarozNew, sInfo)
        tip.SetToolTip(lblJmeninNew, sInfo)
        tip.SetToolTip(lblPoznamNew, sInfo)
        tip.SetToolTip(lblSvatkyNew, sInfo)
        tip.SetToolTip(lblPozadiNew, sInfo)

        ' With no profile at all the combo would be empty and LoadCombo could not select index 0,
        ' so a built-in profile is created and also made the current one in the settings row.
        If setNastaveni.tbBarvy.Rows.Count < 1 Then
            Dim DefaultRow As dsNastaveni.tbBarvyRow = setNastaveni.tbBarvy.NewtbBarvyRow
            DefaultRow.Name = "původní návrh"
            setNastaveni.tbNastaveni(0).Barvy = DefaultRow.Name
            With DefaultRow
                ' Colors are stored as signed ARGB integers, so the same value can be restored
                ' later with Color.FromArgb in RowToColors.
                .Mesic = Drawing.Color.FromKnownColor(Drawing.KnownColor.Coral).ToArgb
                .Hlava = Drawing.Color.FromArgb(255, 192, 128).ToArgb
                .Den = Drawing.Color.FromKnownColor(Drawing.KnownColor.Gray).ToArgb
                .Nazev = Drawing.Color.FromArgb(255, 192, 192).ToArgb
                .Naroz = Drawing.Color.FromArgb(192, 192, 255).ToArgb
                .Jmenin = Drawing.Color.FromArgb(192, 255, 192).ToArgb
                .Poznam = Drawing.Color.FromArgb(255, 255, 192).ToArgb
                .Svatky = Drawing.Color.FromArgb(128, 255, 255).ToArgb
                .Pozadi = Drawing.Color.FromKnownColor(Drawing.KnownColor.WhiteSmoke).ToArgb
            End With
            setNastaveni.tbBarvy.AddtbBarvyRow(DefaultRow)
        End If

        ' Must run after the default row is added; selecting index 0 inside LoadCombo raises
        ' SelectedIndexChanged, which paints the labels.
        LoadCombo()
    End Sub

    ''' <summary>
    ''' Saves the current label colors into the selected profile, makes it the active profile and
    ''' persists all settings, including profiles added, deleted or imported in this session.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cbxProfil.Items.Count <> 0 AndAlso cbxProfil.SelectedItem.ToString <> "" Then
            For Each brv As dsNastaveni.tbBarvyRow In setNastaveni.tbBarvy
                ' The match is case-sensitive, but names are kept unique case-insensitively by
                ' miAdd and miImport, so at most one row can match.
                If brv.Name = cbxProfil.SelectedItem.ToString Then
                    ColorsToRow(brv)
                    Exit For
                End If
            Next
            setNastaveni.tbNastaveni(0).Barvy = cbxProfil.SelectedItem.ToString
        End If
        ' The whole settings dataset is written to xmlNastaveni even when no profile was updated.
        setNastaveni.WriteXml(xmlNastaveni)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from tbBarvy in table order and selects the first entry, which fires
    ''' SelectedIndexChanged and repaints every label from that row.
    ''' </summary>
    Private Sub LoadCombo()
        cbxProfil.Items.Clear()
        For Each brv As dsNastaveni.tbBarvyRow In setNastaveni.tbBarvy
            cbxProfil.Items.Add(brv.Name)
        Next

        cbxProfil.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Copies the nine New label background colors into the given row and returns the same row, so
    ''' a call can be nested as in miAdd.
    ''' </summary>
    Private Function ColorsToRow(ByVal dr As dsNastaveni.tbBarvyRow) As dsNastaveni.tbBarvyRow
        With dr
            .Mesic = lblMesicNew.BackColor.ToArgb
            .Hlava = lblHlavaNew.BackColor.ToArgb
            .Den = lblDenNew.BackColor.ToArgb
            .Nazev = lblNazevNew.BackColor.ToArgb
            .Naroz = lblNarozNew.BackColor.ToArgb
            .Jmenin = lblJmeninNew.BackColor.ToArgb
            .Poznam = lblPoznamNew.BackColor.ToArgb
            .Svatky = lblSvatkyNew.BackColor.ToArgb
            .Pozadi = lblPozadiNew.BackColor.ToArgb
        End With
        Return dr
    End Function

    ''' <summary>
    ''' The profile's saved color goes into three places: the New label's background (editable) and
    ''' its ForeColor (kept as the value that right-click restores), plus the Def label's background
    ''' (shown for comparison).
    ''' </summary>
    Private Sub RowToColors(ByVal Row As dsNastaveni.tbBarvyRow)
        With Row
            lblMesicNew.BackColor = Drawing.Color.FromArgb(.Mesic)
            lblMesicNew.ForeColor = Drawing.Color.FromArgb(.Mesic)
            lblMesicDef.BackColor = Drawing.Color.FromArgb(.Mesic)
            lblHlavaNew.BackColor = Drawing.Color.FromArgb(.Hlava)
            lblHlavaNew.ForeColor = Drawing.Color.FromArgb(.Hlava)
            lblHlavaDef.BackColor = Drawing.Color.FromArgb(.Hlava)
            lblDenNew.BackColor = Drawing.Color.FromArgb(.Den)
            lblDenNew.ForeColor = Drawing.Color.FromArgb(.Den)
            lblDenDef.BackColor = Drawing.Color.FromArgb(.Den)
            lblNazevNew.BackColor = Drawing.Color.FromArgb(.Nazev)
            lblNazevNew.ForeColor = Drawing.Color.FromArgb(.Nazev)
            lblNazevDef.BackColor = Drawing.Color.FromArgb(.Nazev)
            lblNarozNew.BackColor = Drawing.Color.FromArgb(.Naroz)
            lblNarozNew.ForeColor = Drawing.Color.FromArgb(.Naroz)
            lblNarozDef.BackColor = Drawing.Color.FromArgb(.Naroz)
            lblJmeninNew.BackColor = Drawing.Color.FromArgb(.Jmenin)
            lblJmeninNew.ForeColor = Drawing.Color.FromArgb(.Jmenin)
            lblJmeninDef.BackColor = Drawing.Color.FromArgb(.Jmenin)
            lblPoznamNew.BackColor = Drawing.Color.FromArgb(.Poznam)
            lblPoznamNew.ForeColor = Drawing.Color.FromArgb(.Poznam)
            lblPoznamDef.BackColor = Drawing.Color.FromArgb(.Poznam)
            lblSvatkyNew.BackColor = Drawing.Color.FromArgb(.Svatky)
            lblSvatkyNew.ForeColor = Drawing.Color.FromArgb(.Svatky)
            lblSvatkyDef.BackColor = Drawing.Color.FromArgb(.Svatky)
            lblPozadiNew.BackColor = Drawing.Color.FromArgb(.Pozadi)
            lblPozadiNew.ForeColor = Drawing.Color.FromArgb(.Pozadi)
            lblPozadiDef.BackColor = Drawing.Color.FromArgb(.Pozadi)
        End With
    End Sub

    ''' <summary>
    ''' Every selection change discards unsaved edits on the New labels and shows the chosen row's
    ''' colors instead.
    ''' </summary>
    Private Sub cbxProfil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxProfil.SelectedIndexChanged
        For Each brv As dsNastaveni.tbBarvyRow In setNastaveni.tbBarvy
            If brv.Name = cbxProfil.SelectedItem.ToString Then
                RowToColors(brv)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Before the menu opens, Delete is disabled when only one profile remains, so the table can
    ''' never be emptied from this form.
    ''' </summary>
    Private Sub ddbBarvy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbBarvy.Click
        miDel.Enabled = If(cbxProfil.Items.Count = 1, False, True)
    End Sub

    ''' <summary>
    ''' Asks for a name until it is empty or unique, then saves the colors currently shown on the
    ''' New labels as a new profile.
    ''' </summary>
    Private Sub miAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAdd.Click
        Dim input As String = ""
        Dim msg As String = ""
        Dim unique As Boolean
        Do
            unique = True
            ' The previous input is passed back as the default text, so after a duplicate the user
            ' edits the rejected name instead of retyping it.
            input = InputBox(msg & "Vložte název nového profilu barev: ", _
                               "Profil barev", input)
            ' InputBox returns an empty string on Cancel as well, so both leave without adding
            ' anything.
            If input = "" Then
                GoTo out
            Else
                For Each brv As dsNastaveni.tbBarvyRow In setNastaveni.tbBarvy
                    ' The comparison ignores case, so with an existing "Jaro" the input "jaro" is
                    ' rejected and the loop asks again with the warning prefixed.
                    If brv.Name.ToLower = input.ToLower Then
                        msg = "Název již existuje." & NR & NR
                        unique = False
                        Exit For
                    End If
                Next
            End If
        Loop Until unique

        Dim newRow As dsNastaveni.tbBarvyRow = setNastaveni.tbBarvy.NewtbBarvyRow
        newRow.Name = input
        ' The new row takes the edited New label colors, not the colors saved in the profile
        ' currently selected.
        setNastaveni.tbBarvy.AddtbBarvyRow(ColorsToRow(newRow))
        cbxProfil.Items.Add(input)
        ' Selecting the new entry raises SelectedIndexChanged, which sets the Def labels and the
        ' right-click reset colors to the new profile's values.
        cbxProfil.SelectedItem = input
out:
    End Sub

    ''' <summary>
    ''' Deletes the row whose name matches the selected entry, then rebuilds the combo so the first
    ''' remaining profile becomes selected.
    ''' </summary>
    Private Sub miDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDel.Click
        For Each brv As dsNastaveni.tbBarvyRow In setNastaveni.tbBarvy
            If brv.Name = cbxProfil.SelectedItem.ToString Then
                brv.Delete()
                Exit For
            End If
        Next
        LoadCombo()
    End Sub

    ''' <summary>
    ''' Exports only the tbBarvy table, which is the shape miImport checks for.
    ''' </summary>
    Private Sub miExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miExport.Click
        Dim SaveDlg As New SaveFileDialog
        SaveDlg.Filter = "Extensible Markup Language|*.xml"
        SaveDlg.Title = "Vyberte lokaci k uložení profilů barev:"
        SaveDlg.FileName = "KalendarBarvy.xml"
        If SaveDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            setNastaveni.tbBarvy.WriteXml(SaveDlg.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Merges profiles from an XML file into tbBarvy without overwriting any existing profile.
    ''' </summary>
    Private Sub miImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miImport.Click
        Dim OpDlg As New OpenFileDialog
        OpDlg.Filter = "Extensible Markup Language|*.xml"
        OpDlg.Title = "Vyberte soubor s uloženými profily:"
        OpDlg.CheckFileExists = True
        If OpDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim CBarvySet As New DataSet
            Dim isNew As Boolean, iAdd As Integer
            ' DTD processing is prohibited and no resolver is set, so the file is read without
            ' fetching external entities.
            Using rdr As Xml.XmlReader = Xml.XmlReader.Create(OpDlg.FileName, New Xml.XmlReaderSettings With {.DtdProcessing = Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing})
                CBarvySet.ReadXml(rdr)
            End Using
            ' A file without a table named tbBarvy, such as one not made by Export, is rejected
            ' with a message and nothing is added.
            If CBarvySet.Tables.Contains("tbBarvy") Then
                For Each dr As DataRow In CBarvySet.Tables("tbBarvy").Rows
                    isNew = True
                    ' The check runs against the live table, which already contains rows added
                    ' earlier in this loop, so a name repeated inside the file is imported once
                    ' only.
                    For Each brv As dsNastaveni.tbBarvyRow In setNastaveni.tbBarvy
                        If dr.Item("Name").ToString.ToLower = brv.Name.ToLower Then
                            isNew = False
                            Exit For
                        End If
                    Next
                    If isNew Then
                        iAdd += 1
                        With dr
                            setNastaveni.tbBarvy.AddtbBarvyRow(.Item("Name").ToString, _
                            CInt(.Item("Mesic")), CInt(.Item("hlava")), CInt(.Item("Den")), _
                            CInt(.Item("Nazev")), CInt(.Item("Jmenin")), CInt(.Item("Naroz")), _
                            CInt(.Item("Poznam")), CInt(.Item("Svatky")), CInt(.Item("Pozadi")))
                            ' Imported profiles are added to the combo without being selected, so
                            ' the labels keep showing the current profile.
                            cbxProfil.Items.Add(.Item("Name").ToString)
                        End With
                    End If
                Next
                ' The count covers only the new names; skipped duplicates are not reported.
                MessageBox.Show("Počet nových profilů barev: " & iAdd.ToString, "Import barev", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Toto není soubor s profily barev.", "Import barev", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Left click picks a new color; right click restores the color saved in the profile, which
    ''' RowToColors kept in ForeColor.
    ''' </summary>
    Private Sub lbl_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSvatkyNew.MouseClick, _
                                                                                                                    lblNazevNew.MouseClick, _
                                                                                                                    lblNarozNew.MouseClick, _
                                                                                                                    lblJmeninNew.MouseClick, _
                                                                                                                    lblPoznamNew.MouseClick, _
                                                                                                                    lblPozadiNew.MouseClick, _
                                                                                                                    lblMesicNew.MouseClick, _
                                                                                                                    lblHlavaNew.MouseClick, _
                                                                                                                    lblDenNew.MouseClick
        Dim lbl As Label = DirectCast(sender, Label)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim cDialog As New Windows.Forms.ColorDialog
            ' If the dialog is cancelled the label keeps its color.
            If cDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                lbl.BackColor = cDialog.Color
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            lbl.BackColor = lbl.ForeColor
        End If
    End Sub

    ''' <summary>
    ''' WinForms raises MouseClick before MouseUp for the same release, so this handler sees the
    ''' color just chosen or restored and previews it on the month-related labels of frmKalendar.
    ''' </summary>
    Private Sub lblMesicNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMesicNew.MouseUp
        With frmKalendar
            .lblTyden.BackColor = lblMesicNew.BackColor
            .lblHlavniNadpis.BackColor = lblMesicNew.BackColor
            .lblRok.BackColor = lblMesicNew.BackColor
        End With
    End Sub

    ''' <summary>
    ''' Previews the header color on the three heading labels of frmKalendar.
    ''' </summary>
    Private Sub lblHlavaNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHlavaNew.MouseUp
        With frmKalendar
            .lblDenNadpis.BackColor = lblHlavaNew.BackColor
            .lblNarozeninyNadpis.BackColor = lblHlavaNew.BackColor
            .lblUpominkyNadpis.BackColor = lblHlavaNew.BackColor
        End With
    End Sub

    ''' <summary>
    ''' Previews the day color on the seven day labels, one per day of the shown week.
    ''' </summary>
    Private Sub lblDenNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDenNew.MouseUp
        With frmKalendar
            ._lblDen_1.BackColor = lblDenNew.BackColor
            ._lblDen_2.BackColor = lblDenNew.BackColor
            ._lblDen_3.BackColor = lblDenNew.BackColor
            ._lblDen_4.BackColor = lblDenNew.BackColor
            ._lblDen_5.BackColor = lblDenNew.BackColor
            ._lblDen_6.BackColor = lblDenNew.BackColor
            ._lblDen_7.BackColor = lblDenNew.BackColor
        End With
    End Sub

    ''' <summary>
    ''' Previews the day-name color on the seven weekday name labels.
    ''' </summary>
    Private Sub lblNazevNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblNazevNew.MouseUp
        With frmKalendar
            ._lblDnyvTydnu_1.BackColor = lblNazevNew.BackColor
            ._lblDnyvTydnu_2.BackColor = lblNazevNew.BackColor
            ._lblDnyvTydnu_3.BackColor = lblNazevNew.BackColor
            ._lblDnyvTydnu_4.BackColor = lblNazevNew.BackColor
            ._lblDnyvTydnu_5.BackColor = lblNazevNew.BackColor
            ._lblDnyvTydnu_6.BackColor = lblNazevNew.BackColor
            ._lblDnyvTydnu_7.BackColor = lblNazevNew.BackColor
        End With
    End Sub

    ''' <summary>
    ''' Previews the birthday color on the seven birthday labels.
    ''' </summary>
    Private Sub lblNarozNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblNarozNew.MouseUp
        With frmKalendar
            ._lblNarozeniny_1.BackColor = lblNarozNew.BackColor
            ._lblNarozeniny_2.BackColor = lblNarozNew.BackColor
            ._lblNarozeniny_3.BackColor = lblNarozNew.BackColor
            ._lblNarozeniny_4.BackColor = lblNarozNew.BackColor
            ._lblNarozeniny_5.BackColor = lblNarozNew.BackColor
            ._lblNarozeniny_6.BackColor = lblNarozNew.BackColor
            ._lblNarozeniny_7.BackColor = lblNarozNew.BackColor
        End With
    End Sub

    ''' <summary>
    ''' Previews the name-day color on the seven name-day labels.
    ''' </summary>
    Private Sub lblJmeninNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblJmeninNew.MouseUp
        With frmKalendar
            ._lblJmeniny_1.BackColor = lblJmeninNew.BackColor
            ._lblJmeniny_2.BackColor = lblJmeninNew.BackColor
            ._lblJmeniny_3.BackColor = lblJmeninNew.BackColor
            ._lblJmeniny_4.BackColor = lblJmeninNew.BackColor
            ._lblJmeniny_5.BackColor = lblJmeninNew.BackColor
            ._lblJmeniny_6.BackColor = lblJmeninNew.BackColor
            ._lblJmeniny_7.BackColor = lblJmeninNew.BackColor
        End With

    End Sub

    ''' <summary>
    ''' Previews the holiday color on the seven holiday labels.
    ''' </summary>
    Private Sub lblSvatkyNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSvatkyNew.MouseUp
        With frmKalendar
            ._lblSvatky_1.BackColor = lblSvatkyNew.BackColor
            ._lblSvatky_2.BackColor = lblSvatkyNew.BackColor
            ._lblSvatky_3.BackColor = lblSvatkyNew.BackColor
            ._lblSvatky_4.BackColor = lblSvatkyNew.BackColor
            ._lblSvatky_5.BackColor = lblSvatkyNew.BackColor
            ._lblSvatky_6.BackColor = lblSvatkyNew.BackColor
            ._lblSvatky_7.BackColor = lblSvatkyNew.BackColor
        End With
    End Sub

    ''' <summary>
    ''' Previews the note color on the seven note text boxes.
    ''' </summary>
    Private Sub lblPoznamNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPoznamNew.MouseUp
        With frmKalendar
            ._txtPoznamky_1.BackColor = lblPoznamNew.BackColor
            ._txtPoznamky_2.BackColor = lblPoznamNew.BackColor
            ._txtPoznamky_3.BackColor = lblPoznamNew.BackColor
            ._txtPoznamky_4.BackColor = lblPoznamNew.BackColor
            ._txtPoznamky_5.BackColor = lblPoznamNew.BackColor
            ._txtPoznamky_6.BackColor = lblPoznamNew.BackColor
            ._txtPoznamky_7.BackColor = lblPoznamNew.BackColor
        End With
    End Sub

    ''' <summary>
    ''' The background color is applied to the calendar form itself, not to individual controls.
    ''' </summary>
    Private Sub lblPozadiNew_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPozadiNew.MouseUp
        frmKalendar.BackColor = lblPozadiNew.BackColor
    End Sub
End Class
End Namespace
