Namespace KalendarSpace
''' <summary>
''' The licence terms, as far as the About box states them.
''' </summary>
Friend Class frmReport

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FileVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Me.Icon = My.Forms.frmKalendar.Icon
        txtLicence.Text = FileVersion.ProductName & " je freeware." & vbCrLf & vbCrLf & FileVersion.LegalCopyright
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
End Namespace
