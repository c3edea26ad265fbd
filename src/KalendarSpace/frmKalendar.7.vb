' Keeps a seven-day week view in step with a dataset of per-day notes, moves the shown date by
' week, month or year, and runs three searches: by name-day name, by birthday name and by note
' text. Each day box is keyed by the date in its tag, which saveNotes and loadNotes turn into a
' row lookup by date. Every date change goes through datumTed and then Propocet, which redraws the
' week. The search handlers change the date through changeNewDate, so Propocet is skipped when the
' date would not change. ChangeColours repaints the labels and note boxes from the colour scheme
' named in the settings.
Option Explicit On
Namespace KalendarSpace
Partial Public Class frmKalendar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    '''  Save the notes from the texboxes into the dataset.
    ''' </summary>
    ''' <param name="Synch">
    '''   True if the dataset need to be keep (synchronize) with the textboxes
    '''    - means when the form is activated.
    ''' </param>
    ''' <remarks></remarks>
    Public Sub saveNotes(Optional ByVal Synch As Boolean = False)
        ' An empty tag on the first day box means no week is shown yet, so there are no dates to
        ' key the rows by.
        If getTag(1) = "" Then Return

        Dim dtDatum As Date
        With setDatabaze.tbPoznamky
            For a = 1 To 7
                ' The day box's tag text is converted to a Date here and used as the row key for
                ' FindByDatum.
                dtDatum = getTag(a)
                Dim TextOfTextBox As String = getText("poznamky", a)
                Dim RowNote As dsDatabaze.tbPoznamkyRow
                RowNote = .FindByDatum(dtDatum)
                ' Clearing a textbox deletes that day's row. With Synch True, a row whose text
                ' differs from the textbox beyond letter case, an empty textbox included, wins and
                ' overwrites the textbox. Otherwise the textbox text is written to the row,
                ' including changes of case only.
                If TextOfTextBox = "" Then
                    'Note is empty
                    If Not IsNothing(RowNote) Then
                        'Note is empty and the row is present, so :
                        If Synch Then setText("poznamky", a, RowNote.Poznamka) Else RowNote.Delete()
                    End If
                Else
                    '-note is NOT empty
                    If IsNothing(RowNote) Then
                        'Note is not empty and the row is NOT present, so :
                        .AddtbPoznamkyRow(dtDatum, TextOfTextBox)
                    Else
                        'Note is not empty and the row is present
                        If Synch And Not RowNote.Poznamka.ToLower = TextOfTextBox.ToLower Then
                            'From activate or locked the row.
                            setText("poznamky", a, RowNote.Poznamka)
                        Else
                            'Keep the row in line with the textbox
                            RowNote.Poznamka = TextOfTextBox
                        End If
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    '''   Load the notes from the dataset into the textboxes.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub loadNotes()
        ' Same guard as in saveNotes: with no date tag, the boxes are left as they are.
        If getTag(1) = "" Then Return
        For a = 1 To 7
            Dim dtDatum As Date = getTag(a)
            Dim rowNote As dsDatabaze.tbPoznamkyRow
            rowNote = setDatabaze.tbPoznamky.FindByDatum(dtDatum)
            ' Every box is written, and a day with no row is cleared, so text from the week shown
            ' before does not remain.
            If Not IsNothing(rowNote) Then
                setText("poznamky", a, rowNote.Poznamka)
            Else
                setText("poznamky", a, "")
            End If
        Next
    End Sub

    Private Sub txtPoznamky_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _txtPoznamky_1.MouseWheel, _txtPoznamky_2.MouseWheel, _txtPoznamky_3.MouseWheel, _txtPoznamky_4.MouseWheel, _txtPoznamky_5.MouseWheel, _txtPoznamky_6.MouseWheel, _txtPoznamky_7.MouseWheel
        ' A negative Delta, from turning the wheel towards the user, moves one week forward. A
        ' positive Delta moves one week back, and zero does nothing.
        If e.Delta < 0 Then
            'Next week
            TydenDalsi()
        ElseIf e.Delta > 0 Then
            TydenZpatky()
        End If
    End Sub

#Region "Change Date"
    Private Sub TydenZpatky()
        'UP -week
        If Year(DateAdd(DateInterval.Day, -7, datumTed)) = 999 Then Return
        ' The year check above keeps datumTed within 1000..5000, the same range txtDatum accepts.
        ' From 3 Jan 1000, going back 7 days lands on 27 Dec 999, so no move happens.
        datumTed = DateAdd(DateInterval.Day, -7, datumTed)
        Propocet()
    End Sub
    Private Sub TydenDalsi()
        'DOWN +week
        If Year(DateAdd(DateInterval.Day, 7, datumTed)) = 5001 Then Return
        ' Going forward is refused when the result would fall in year 5001, for example from 28
        ' Dec 5000.
        datumTed = DateAdd(DateInterval.Day, 7, datumTed)
        Propocet()
    End Sub
    Private Sub lblTyden_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTyden.MouseUp
        ' Each date label uses the same scheme: the left button goes back, the right button goes
        ' forward, and the middle button returns to today.
        If e.Button = MouseButtons.Left Then
            TydenZpatky()
        ElseIf e.Button = MouseButtons.Right Then
            TydenDalsi()
        ElseIf e.Button = MouseButtons.Middle Then
            datumTed = Today()
            Propocet()
        End If
    End Sub
    Private Sub lblRok_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRok.MouseUp
        If e.Button = MouseButtons.Left Then
            'Year less
            If Year(DateAdd(DateInterval.Year, -1, datumTed)) = 999 Then Return
            ' DateAdd by a month or year keeps the day where it can and otherwise moves it to the
            ' end of the month, so 29 Feb minus one year gives 28 Feb.
            datumTed = DateAdd(DateInterval.Year, -1, datumTed)
            Propocet()
        ElseIf e.Button = MouseButtons.Right Then
            'year more
            If Year(DateAdd(DateInterval.Year, 1, datumTed)) = 5001 Then Return
            datumTed = DateAdd(DateInterval.Year, 1, datumTed)
            Propocet()
        ElseIf e.Button = MouseButtons.Middle Then
            datumTed = Today()
            Propocet()
        End If
    End Sub
    Private Sub lblMesic_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHlavniNadpis.MouseUp
        If e.Button = MouseButtons.Left Then
            'jeden měsíc zpět
            If Year(DateAdd(DateInterval.Month, -1, datumTed)) = 999 Then Return
            datumTed = DateAdd(DateInterval.Month, -1, datumTed)
            Propocet()
        ElseIf e.Button = MouseButtons.Right Then
            'jeden měsíc dopředu
            If Year(DateAdd(DateInterval.Month, 1, datumTed)) = 5001 Then Return
            datumTed = DateAdd(DateInterval.Month, 1, datumTed)
            Propocet()
        ElseIf e.Button = MouseButtons.Middle Then
            datumTed = Today()
            Propocet()
        End If
    End Sub
#End Region

#Region "Find"
    Private Sub smiFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smiFind.Click
        ' The menu check mark holds the open or closed state of the find panel, and both click
        ' handlers toggle it the same way, so the menu and the panel stay in step.
        smiFind.Checked = Not smiFind.Checked
        ShowFind(smiFind.Checked)
    End Sub
    Private Sub lblHledat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHledat.Click, _lblDnyvTydnu_7.Click, _lblJmeniny_7.Click, _lblSvatky_7.Click
        smiFind.Checked = Not smiFind.Checked
        ShowFind(smiFind.Checked)
    End Sub
    Private Sub ShowFind(ByVal Ukazat As Boolean)
        If Ukazat Then
            ' The form is made taller before the panel is shown, so the panel has room below the
            ' calendar. When hiding, it shrinks after the panel is hidden.
            Me.Height = 510
            Panel.Visible = True
        Else
            Panel.Visible = False
            Me.Height = 462
        End If
    End Sub
    Private Sub changeNewDate(ByVal Datum As Date)
        ' This skips the full recalculation when a search hit lands on the day already shown.
        If Not datumTed = Datum Then
            datumTed = Datum
            Propocet()
        End If
    End Sub

#Region "txt Datum"
    Private Sub timDate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timDate.Tick
        ' The date typed in txtDatum is applied only when the timer fires, and the timer then
        ' switches itself off. Each tick therefore applies the latest valid date once.
        If Not datumTed = datumNew Then
            datumTed = datumNew
            Propocet()
        End If
        timDate.Enabled = False
    End Sub

    Private Sub txtDatum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatum.TextChanged
        Dim pass As Boolean = False
        If IsDate(txtDatum.Text) Then
            pass = True
            datumNew = txtDatum.Text
            ' Dates outside years 1000..5000 count as invalid, matching the bounds the navigation
            ' handlers keep.
            If datumNew.Year > 5000 Or datumNew.Year < 1000 Then pass = False
        End If
        picDatum.Image = If(pass, My.Resources._16Checked, My.Resources._17Crossed)
        ' If the text turns invalid, the timer is stopped, so a pending date is dropped and never
        ' applied.
        timDate.Enabled = pass
    End Sub
#End Region

#Region "cboJmen"
    Private Sub cboJmen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJmen.TextChanged
        picJmen.Image = My.Resources._17Crossed

        If cboJmen.Text.Length < 3 Then Return
        ' The bound is inclusive, so Jmen must hold entries at indexes 0 through pocJmen. The
        ' match is on the whole name, ignoring case, and only the first match is used.
        For i As Integer = 0 To pocJmen
            If Jmen(i).Jmeno.ToLower = cboJmen.Text.ToLower Then
                ' When pres is 0, this one name is rejected with a message and the cross icon
                ' stays.
                If pres = 0 And cboJmen.Text.ToLower = "horymír" Then
                    MessageBox.Show("Jméno Horymír je přístupné pouze v přestupném roce.", "Kalendář", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit For
                End If
                picJmen.Image = My.Resources._16Checked
                ' Only the month and day come from the entry. The year stays the one being viewed,
                ' so the search does not move to another year.
                changeNewDate(DateSerial(Year(datumTed), Jmen(i).Mesic, Jmen(i).Den))
                Exit For
            End If
        Next
    End Sub
#End Region

#Region "cboNaroz"
    Private Sub cboNaroz_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNaroz.TextChanged
        picNaroz.Image = My.Resources._17Crossed
        If cboNaroz.Text.Length < 3 Then Return

        Dim rowFound, rowCheck As dsDatabaze.tbNarozeninyRow
        rowFound = Nothing
        For Each rowCheck In setDatabaze.tbNarozeniny
            With rowCheck
                ' This is a prefix match, ignoring case, and it must be unique. If the typed text
                ' is the start of two birthday names, the sub exits at the second one, leaving the
                ' cross and the date unchanged.
                If .Jmeno.ToLower.StartsWith(cboNaroz.Text.ToLower) Then
                    If IsNothing(rowFound) Then
                        rowFound = rowCheck
                    Else
                        Exit Sub
                    End If
                End If
            End With
        Next
        If Not IsNothing(rowFound) Then
            picNaroz.Image = My.Resources._16Checked
            ' Only the day and month of the stored date are used, placed in the year currently
            ' shown.
            changeNewDate(DateSerial(Year(datumTed), rowFound.Datum.Month, rowFound.Datum.Day))
        End If
    End Sub

#End Region

#Region "txtUpon"

    Private Sub txtUpon_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUpon.KeyUp
        ' Enter acts as the Next button, but only while a further match is waiting.
        If e.KeyData = Keys.Enter And btnNext.Enabled Then FindNext()
    End Sub

    Private Sub txtUpon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUpon.TextChanged
        picUpon.Image = My.Resources._17Crossed
        btnNext.Enabled = False
        ' Every edit restarts the search from the first row in table order.
        rowLastNote = Nothing

        ' At least four characters are needed before the notes are scanned.
        If txtUpon.Text.Length < 4 Then Return
        For Each rowNote As dsDatabaze.tbPoznamkyRow In setDatabaze.tbPoznamky
            With rowNote
                ' The first match moves the view to its date. The second match is only stored in
                ' rowLastNote, and it enables Next. For matches on days A, B and C, typing shows
                ' A, the first Next shows B, and the second Next shows C and disables the button.
                If .Poznamka.ToLower.Contains(txtUpon.Text.ToLower) Then
                    If Not IsNothing(rowLastNote) Then
                        rowLastNote = rowNote
                        btnNext.Enabled = True
                        Exit For
                    Else
                        rowLastNote = rowNote

                        picUpon.Image = My.Resources._16Checked
                        changeNewDate(.Datum)
                    End If
                End If
            End With
        Next
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        FindNext()
    End Sub
    Private Sub FindNext()
        ' The button stays disabled unless a further match after the stored one is found.
        btnNext.Enabled = False
        Dim Next_Entered As Boolean
        For Each rowNote As dsDatabaze.tbPoznamkyRow In setDatabaze.tbPoznamky
            With rowNote
                If .Poznamka.ToLower.Contains(txtUpon.Text.ToLower) Then
                    If Next_Entered Then
                        rowLastNote = rowNote
                        btnNext.Enabled = True
                        btnNext.Focus()
                        Exit For
                    Else
                        ' This finds the stored row again by date, shows it, and then the next
                        ' matching row becomes rowLastNote. rowLastNote is only set while Next is
                        ' enabled, so here it is not Nothing.
                        If rowLastNote.Datum = .Datum Then
                            Next_Entered = True
                            changeNewDate(.Datum)
                        End If
                    End If
                End If
            End With
        Next
    End Sub

#End Region

#End Region
    ''' <summary>
    '''  Change the colours by the scheme chosen in the settings.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeColours()

        'Overwrite the colours from database.
        If setNastaveni.tbBarvy.Count = 0 Then Return

        ' An empty scheme name in the first settings row means the current colours are kept.
        If setNastaveni.tbNastaveni(0).Barvy = "" Then Exit Sub
        ' This start value is only a placeholder. The colours are applied only if a scheme with
        ' the matching name is found, otherwise the sub leaves before using it.
        Dim rowColour As dsNastaveni.tbBarvyRow = setNastaveni.tbBarvy(0)
        Dim Found As Boolean
        For Each rowC As dsNastaveni.tbBarvyRow In setNastaveni.tbBarvy
            With rowC
                If .Name = setNastaveni.tbNastaveni(0).Barvy Then
                    rowColour = rowC
                    Found = True
                    Exit For
                End If
            End With
        Next

        If Not Found Then Exit Sub
        'Month:
        lblTyden.BackColor = Color.FromArgb(rowColour.Mesic)
        lblHlavniNadpis.BackColor = Color.FromArgb(rowColour.Mesic)
        lblRok.BackColor = Color.FromArgb(rowColour.Mesic)

        'Headers:
        lblDenNadpis.BackColor = Color.FromArgb(rowColour.Hlava)
        lblNarozeninyNadpis.BackColor = Color.FromArgb(rowColour.Hlava)
        lblUpominkyNadpis.BackColor = Color.FromArgb(rowColour.Hlava)
        'Background of the cells:
        _lblDen_1.BackColor = Color.FromArgb(rowColour.Den)
        _lblDen_2.BackColor = Color.FromArgb(rowColour.Den)
        _lblDen_3.BackColor = Color.FromArgb(rowColour.Den)
        _lblDen_4.BackColor = Color.FromArgb(rowColour.Den)
        _lblDen_5.BackColor = Color.FromArgb(rowColour.Den)
        _lblDen_6.BackColor = Color.FromArgb(rowColour.Den)
        _lblDen_7.BackColor = Color.FromArgb(rowColour.Den)
        _lblDnyvTydnu_1.BackColor = Color.FromArgb(rowColour.Nazev)
        _lblDnyvTydnu_2.BackColor = Color.FromArgb(rowColour.Nazev)
        _lblDnyvTydnu_3.BackColor = Color.FromArgb(rowColour.Nazev)
        _lblDnyvTydnu_4.BackColor = Color.FromArgb(rowColour.Nazev)
        _lblDnyvTydnu_5.BackColor = Color.FromArgb(rowColour.Nazev)
        _lblDnyvTydnu_6.BackColor = Color.FromArgb(rowColour.Nazev)
        _lblDnyvTydnu_7.BackColor = Color.FromArgb(rowColour.Nazev)
        _lblNarozeniny_1.BackColor = Color.FromArgb(rowColour.Naroz)
        _lblNarozeniny_2.BackColor = Color.FromArgb(rowColour.Naroz)
        _lblNarozeniny_3.BackColor = Color.FromArgb(rowColour.Naroz)
        _lblNarozeniny_4.BackColor = Color.FromArgb(rowColour.Naroz)
        _lblNarozeniny_5.BackColor = Color.FromArgb(rowColour.Naroz)
        _lblNarozeniny_6.BackColor = Color.FromArgb(rowColour.Naroz)
        _lblNarozeniny_7.BackColor = Color.FromArgb(rowColour.Naroz)
        _lblJmeniny_1.BackColor = Color.FromArgb(rowColour.Jmenin)
        _lblJmeniny_2.BackColor = Color.FromArgb(rowColour.Jmenin)
        _lblJmeniny_3.BackColor = Color.FromArgb(rowColour.Jmenin)
        _lblJmeniny_4.BackColor = Color.FromArgb(rowColour.Jmenin)
        _lblJmeniny_5.BackColor = Color.FromArgb(rowColour.Jmenin)
        _lblJmeniny_6.BackColor = Color.FromArgb(rowColour.Jmenin)
        _lblJmeniny_7.BackColor = Color.FromArgb(rowColour.Jmenin)
        _txtPoznamky_1.BackColor = Color.FromArgb(rowColour.Poznam)
        _txtPoznamky_2.BackColor = Color.FromArgb(rowColour.Poznam)
        _txtPoznamky_3.BackColor = Color.FromArgb(rowColour.Poznam)
        _txtPoznamky_4.BackColor = Color.FromArgb(rowColour.Poznam)
        _txtPoznamky_5.BackColor = Color.FromArgb(rowColour.Poznam)
        _txtPoznamky_6.BackColor = Color.FromArgb(rowColour.Poznam)
        _txtPoznamky_7.BackColor = Color.FromArgb(rowColour.Poznam)
        _lblSvatky_1.BackColor = Color.FromArgb(rowColour.Svatky)
        _lblSvatky_2.BackColor = Color.FromArgb(rowColour.Svatky)
        _lblSvatky_3.BackColor = Color.FromArgb(rowColour.Svatky)
        _lblSvatky_4.BackColor = Color.FromArgb(rowColour.Svatky)
        _lblSvatky_5.BackColor = Color.FromArgb(rowColour.Svatky)
        _lblSvatky_6.BackColor = Color.FromArgb(rowColour.Svatky)
        _lblSvatky_7.BackColor = Color.FromArgb(rowColour.Svatky)

        'Panel:
        Me.BackColor = Color.FromArgb(rowColour.Pozadi)

    End Sub

End Class
End Namespace
