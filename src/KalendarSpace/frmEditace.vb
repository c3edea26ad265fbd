Namespace KalendarSpace
''' <summary>
''' Birthday list setDatabaze.tbNarozeniny in a grid bound to the table: a person is added on the
''' last line, changed in place and deleted with the Delete key.
''' </summary>
Friend Class frmEditace

    Private Sub frmEditace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.frmKalendar.Icon
        dgvNarozeniny.DataSource = setDatabaze.tbNarozeniny
        dgvNarozeniny.Columns("Jmeno").HeaderText = "Jméno"
        dgvNarozeniny.Columns("Datum").HeaderText = "Datum narození"
    End Sub

    ''' <summary>
    ''' The name is the key of the table, so a second person of the same name, an empty name or a
    ''' date that is not one is refused here and the row stays open for correction.
    ''' </summary>
    Private Sub dgvNarozeniny_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvNarozeniny.DataError
        e.ThrowException = False
        MessageBox.Show("Jméno musí být vyplněné a v seznamu jen jednou, datum musí být platné.", "Narozeniny", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The week view and the birthday find list show the changed list.
    ''' </summary>
    Private Sub frmEditace_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        BindingContext(setDatabaze.tbNarozeniny).EndCurrentEdit()
        My.Forms.frmKalendar.ReloadComboBoxNarozenin()
        My.Forms.frmKalendar.Propocet()
    End Sub
End Class
End Namespace
