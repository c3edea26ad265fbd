Namespace KalendarSpace
''' <summary>
''' Birthday list setDatabaze.tbNarozeniny: a person is added with the boxes below the grid,
''' changed in the grid bound to the table and deleted there with the Delete key.
''' </summary>
Friend Class frmEditace

    Private Sub frmEditace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.frmKalendar.Icon
        ' A view of its own: Mono's grid, once disposed, closes the view it showed.
        dgvNarozeniny.DataSource = New DataView(setDatabaze.tbNarozeniny)
        dgvNarozeniny.Columns("Jmeno").HeaderText = "Jméno"
        dgvNarozeniny.Columns("Datum").HeaderText = "Datum narození"
    End Sub

    ''' <summary>
    ''' The name is the key of the table, so a second person of the same name is refused.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtJmeno.Text = "" Or Not IsDate(txtDatum.Text) Then
            MessageBox.Show("Vyplňte jméno a datum narození.", "Narozeniny", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Try
            setDatabaze.tbNarozeniny.AddtbNarozeninyRow(txtJmeno.Text, CDate(txtDatum.Text))
        Catch ex As ConstraintException
            MessageBox.Show("Osoba tohoto jména už v seznamu je.", "Narozeniny", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        txtJmeno.Text = ""
        txtDatum.Text = ""
    End Sub

    ''' <summary>
    ''' A change in the grid that gives a name already in the list, an empty name or a date that is
    ''' not one is refused here and the cell stays open for correction.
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
        BindingContext(dgvNarozeniny.DataSource).EndCurrentEdit()
        My.Forms.frmKalendar.ReloadComboBoxNarozenin()
        My.Forms.frmKalendar.Propocet()
    End Sub
End Class
End Namespace
