' Lists pending synchronization records from modKalendar.Synchronizing in a checkable list view so
' the user can pick which ones to apply. Records with ID "Narozeniny" show their name, stored date
' and new date. Records with ID "Poznamky" show their date, stored text and new text. A record
' whose Change is False is shown as "-smazat-" and is deleted on apply. Each row keeps its record
' in Tag, and btnApply_Click reads it back from there to edit setDatabaze before refreshing
' frmKalendar.
Namespace KalendarSpace
Public Class frmSynch
    Private Sub frmSynch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim itx As Windows.Forms.ListViewItem
        Dim ity As Windows.Forms.ListViewItem
        Me.Icon = My.Forms.frmKalendar.Icon

        ' Records whose ID matches neither case get no row, so they cannot be selected or applied.
        For Each Synch As strucSynchronizace In modKalendar.Synchronizing
            Select Case Synch.ID
                Case "Narozeniny"
                    itx = New Windows.Forms.ListViewItem
                    itx.Text = Synch.strID
                    itx.SubItems.Add(Synch.datZaznam.ToLongDateString)
                    itx.SubItems.Add(If(Synch.Change, Synch.datZaznamChange.ToLongDateString, "-smazat-"))
                    ' Rows start checked, so pressing Apply straight away applies every listed
                    ' record.
                    itx.Checked = True

                    ' btnApply_Click needs the record itself in Tag to find which table row to
                    ' change.
                    itx.Tag = Synch

                    lvwSynch.Items.Add(itx)

                Case "Poznamky"
                    ity = New Windows.Forms.ListViewItem
                    ity.Text = Synch.datID.ToShortDateString
                    ity.SubItems.Add(Synch.strZaznam)
                    ity.SubItems.Add(If(Synch.Change, Synch.strZaznamChange, "-smazat-"))
                    ity.Checked = True

                    ity.Tag = Synch

                    lvwSynch.Items.Add(ity)
            End Select
        Next
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Checked(True)
    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        Checked(False)
    End Sub

    ''' <summary>
    ''' btnAll and btnNone both use this method. The parameter shares the method's name, so inside
    ''' the loop Checked means the Boolean.
    ''' </summary>
    Private Sub Checked(ByVal Checked As Boolean)
        Dim li As Windows.Forms.ListViewItem

        For Each li In lvwSynch.Items
            li.Checked = Checked
        Next
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim li As Windows.Forms.ListViewItem
        Dim Synch As strucSynchronizace

        ' Unchecked rows are ignored, so their table rows keep their current values.
        For Each li In lvwSynch.CheckedItems
            Synch = li.Tag
            Select Case Synch.ID
                Case "Narozeniny"
                    If Synch.Change = True Then
                        modKalendar.setDatabaze.tbNarozeniny.FindByJmeno(Synch.strID).Datum = Synch.datZaznamChange
                    Else
                        modKalendar.setDatabaze.tbNarozeniny.FindByJmeno(Synch.strID).Delete()
                    End If

                Case "Poznamky"

                    If Synch.Change = True Then
                        modKalendar.setDatabaze.tbPoznamky.FindByDatum(Synch.datID).Poznamka = Synch.strZaznamChange
                    Else
                        modKalendar.setDatabaze.tbPoznamky.FindByDatum(Synch.datID).Delete()
                    End If
            End Select
        Next
        ' The note boxes are reloaded from the table first, or Propocet would write their old text
        ' back over the applied rows.
        My.Forms.frmKalendar.loadNotes()
        My.Forms.frmKalendar.Propocet()
        ' Reloading after the edits lets the combo box drop deleted names and show changed dates.
        My.Forms.frmKalendar.ReloadComboBoxNarozenin()

        Me.Close()
    End Sub
End Class
End Namespace
