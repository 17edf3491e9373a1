''' <summary>
''' Saves the typed text as the CTPU password setting so that later logins check against it, then
''' confirms and closes; the button and Enter both run it.
''' </summary>
Public Class SETPASSWORD

    Sub simpan()
        My.Settings.CTPU = TPASSWORD.Text
        My.Settings.Save()
        MsgBox("Your new password has been saved.", vbInformation + vbOKOnly, "- Notice -")
        Me.Close()
    End Sub

    Private Sub BTSAVE_Click(sender As Object, e As EventArgs) Handles BTSAVE.Click
        simpan()
    End Sub

    Private Sub TPASSWORD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TPASSWORD.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            simpan()
        End If
    End Sub
End Class
