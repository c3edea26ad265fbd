Namespace KalendarSpace
''' <summary>
''' Day notes setDatabaze.tbPoznamky in a grid bound to the table, to change or delete them.
''' </summary>
Friend Class frmPoznamky

    ''' <summary>
    ''' The note boxes of the week view may hold text not yet in the table, so it is taken in first.
    ''' </summary>
    Private Sub frmPoznamky_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.frmKalendar.Icon
        My.Forms.frmKalendar.saveNotes()
        ' A view of its own: Mono's grid, once disposed, closes the view it showed.
        dgvPoznamky.DataSource = New DataView(setDatabaze.tbPoznamky)
        dgvPoznamky.Columns("Poznamka").HeaderText = "Upomínka"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The note boxes are reloaded from the table, or the next saveNotes would write their old text
    ''' back over the changes.
    ''' </summary>
    Private Sub frmPoznamky_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        BindingContext(dgvPoznamky.DataSource).EndCurrentEdit()
        My.Forms.frmKalendar.loadNotes()
    End Sub
End Class
End Namespace
