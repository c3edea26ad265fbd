' Lets the user choose whether the program starts with Windows, kept in the Launch field of
' setNastaveni.tbNastaveni(0) and in a value under the Run registry key. Load maps Launch to a
' radio button: 0 never, 1 and 2 the fixed options, above 3 the timed option with that number
' shown in nudSec. OK writes or deletes the registry value before storing the new code.
Namespace KalendarSpace
Public Class frmLaunch

    Private Sub frmLaunch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With setNastaveni.tbNastaveni(0)
            If .Launch = 0 Then
                rbnNever.Checked = True
            Else
                Select Case .Launch
                    Case 0
                        rbnNever.Checked = True
                    Case 1
                        rbnEver.Checked = True
                    Case 2
                        rbnOnce.Checked = True
                    Case Is > 3
                        rbnTime.Checked = True
                        nudSec.Text = .Launch.ToString
                End Select
            End If
        End With
    End Sub

    Private Sub rbnTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnTime.CheckedChanged
        nudSec.Enabled = rbnTime.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim CommandLine As String
        Dim KeyStr As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        CommandLine = Application.ExecutablePath & " -win"
        ' Reset first, so the never choice or a failed registry write leaves Launch at 0.
        setNastaveni.tbNastaveni(0).Launch = 0
        If rbnNever.Checked Then
            Try
                clsNGSRegistry.DeleteValue(2, KeyStr, "nornenexKalendar") 'Smazat
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            End Try
            Me.Close()
            Exit Sub
        End If
        Try
            clsNGSRegistry.CreateValue(2, KeyStr, "nornenexKalendar", CommandLine)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            Exit Sub
        End Try
        With setNastaveni.tbNastaveni(0)
            If rbnEver.Checked Then .Launch = 1
            If rbnOnce.Checked Then .Launch = 2
            ' The timed choice stores the number itself, e.g. 10 gives Launch 10, read back by
            ' Load's above-3 case.
            If rbnTime.Checked Then .Launch = CInt(nudSec.Value)
        End With
        Me.Close()
    End Sub
End Class
End Namespace
