' Edits the settings kept in row 0 of setNastaveni.tbNastaveni: a first day, an interval and a
' picture path. Load fills the text boxes and the preview picV from that row, and picV.Tag carries
' the chosen file path, where empty means frmKalendar.picZ's default image is shown. picV picks a
' new file and picB restores the default. OK validates both numbers, writes the row back with the
' current year, hands the preview to frmKalendar.picP and calls frmKalendar.Propocet.
Option Strict Off
Option Explicit On
Namespace KalendarSpace
Friend Class frmSluzby
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Whole numbers only: under Mono's cs-CZ culture IsNumeric takes an empty text for one.
        If Integer.TryParse(txtNext.Text, Nothing) And Integer.TryParse(txtFirst.Text, Nothing) Then
            ' A first day below 1 is rejected only if the interval is positive.
            If CInt(txtNext.Text) > 0 And CInt(txtFirst.Text) < 1 Then
                MsgBox("První den musí být větší než nula.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Kalendář")
                Exit Sub
            End If
        Else
            MsgBox("První den i interval musí být celá čísla.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Kalendář")
            Exit Sub
        End If
        With setNastaveni.tbNastaveni.Item(0)
            .SerFirst = CInt(txtFirst.Text)
            .SerNext = CInt(txtNext.Text)
            .SerYear = Year(Now)
            ' While the default image is shown the Tag is empty, so an empty path is saved.
            .Picture = picV.Tag.ToString
        End With
        frmKalendar.picP.Image = picV.Image
        ' Called only after row 0 holds the new values.
        frmKalendar.Propocet()
        Me.Close()
    End Sub
	
    Private Sub frmSluzby_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        With setNastaveni.tbNastaveni.Item(0)
            txtFirst.Text = .SerFirst.ToString
            txtNext.Text = .SerNext.ToString
            ' When the stored path is not a file, the preview shares picZ's image and the Tag is
            ' cleared to mark it as the default.
            If (IsFile(.Picture)) = False Then
                picV.Image = frmKalendar.picZ.Image
                picV.Tag = ""
            Else
                picV.Image = System.Drawing.Bitmap.FromFile(.Picture)
                picV.Tag = .Picture
            End If
        End With
    End Sub

    ''' <summary>
    ''' One tooltip is shared by both pictures.
    ''' </summary>
    Dim tt As New System.Windows.Forms.ToolTip

    Private Sub picV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picV.Click
        Dim ot As New OpenFileDialog
        Try
            ot.Filter = "Obrázky *.bmp,jpg,gif,ico,tif,wmf,pcx|*.bmp;*.jpg;*.gif;*.ico;*.tif;*.wmf;*.pcx;*.jpeg"
            ot.Title = "Vyber obrázek služby"
            If ot.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If ot.CheckFileExists = True Then
                ' The previous image is kept so it can be released after the swap.
                Dim oldImage As System.Drawing.Image = picV.Image
                picV.Image = System.Drawing.Bitmap.FromFile(ot.FileName)
                ' A replaced image read from a file is released; the default one belongs to frmKalendar.
                If picV.Tag.ToString <> "" Then oldImage.Dispose()
                picV.Tag = ot.FileName
            End If
        Catch
            MsgBox("Soubor není obrázek.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub picB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picB.Click
        ' Only an image loaded from a file is disposed, never picZ's.
        If picV.Tag.ToString <> "" Then picV.Image.Dispose()
        picV.Tag = ""
        picV.Image = frmKalendar.picZ.Image
    End Sub

    Private Sub picB_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picB.MouseMove
        ' Shows the tooltip for 500 ms.
        tt.Show("Výchozí", picB, 500)
    End Sub

    Private Sub picV_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picV.MouseMove
        tt.Show("Hledat", picV, 500)
    End Sub

End Class
End Namespace
