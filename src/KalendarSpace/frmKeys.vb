' Shows a borderless form that closes on any click or key press, on the form itself or on either
' text box. It can be dragged by holding the left button down on it: it hands the mouse to Windows
' as if the press were on a title bar, tinting itself while the move lasts.
Namespace KalendarSpace
Friend Class frmKeys
    Private Sub frmKeys_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Close()
    End Sub

    Private Sub frmKeys_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Close()
    End Sub
    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        Close()
    End Sub

    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        Close()
    End Sub
    Private Sub MoveForm_MouseMove( _
        ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        'To allow a form to be moved on the desktop when it has no border 
        If e.Button = MouseButtons.Left Then
            Const WM_NCLBUTTONDOWN As Int32 = &HA1
            Const HTCAPTION As Int32 = &H2

            Me.BackColor = Color.LightSteelBlue

            ' Capture is released first, so the non-client button-down message starts the normal
            ' window move. HTCAPTION makes Windows treat the press as a title-bar drag.
            ReleaseCapture()
            ' SendMessage does not return until the drag ends, so the light blue colour is visible
            ' only while the form is being moved.
            SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)

            Me.BackColor = Color.Lavender

        End If
    End Sub

    Private Declare Sub ReleaseCapture Lib "User32" Alias "ReleaseCapture" ()
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
End Class
End Namespace
