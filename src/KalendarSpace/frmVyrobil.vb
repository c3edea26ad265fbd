Imports System.Math

Namespace KalendarSpace
Friend Class frmVyrobil

	Private Sub llbMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbMail.LinkClicked, llbVb.LinkClicked
		Dim LL As System.Windows.Forms.LinkLabel = CType(sender, System.Windows.Forms.LinkLabel)

		LL.LinkVisited = True

		' The label text itself must be something the shell can open, such as a web or mailto
		' address.
		Call System.Diagnostics.Process.Start(LL.Text)
	End Sub

	Private Sub lblLic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLic.Click
		Dim PrepsaniReport As New frmReport

		PrepsaniReport.ShowDialog(Me)
		' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
		PrepsaniReport.Dispose()
	End Sub

    Private Sub frmVyrobil_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim FileVersion As System.Diagnostics.FileVersionInfo
        FileVersion = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)

        lblApp.Text = FileVersion.ProductName & "  Version " & FileVersion.FileMajorPart & "." & FileVersion.FileMinorPart & "." & FileVersion.FileBuildPart
        lblCop.Text = FileVersion.LegalCopyright

        FileVersion = Nothing
    End Sub

    Private Sub frmVyrobil_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' KeyData includes modifier keys, so Shift+Escape does not match and leaves the form open.
        If e.KeyData = Keys.Escape Then Me.Close()
    End Sub

    Private Sub picLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLog.Click
        Me.Close()
    End Sub
End Class
End Namespace
