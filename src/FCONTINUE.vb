''' <summary>
''' Compares the typed password with the stored CTPU setting, on either a button click or the Enter
''' key, and on a match opens SETPASSWORD and closes itself.
''' </summary>
Public Class FCONTINUE

    Sub masuk()
        If Not TPASSWORD.Text = My.Settings.CTPU Then
            MsgBox("Your password is false :)" & vbCrLf & "Try again." & vbCrLf & "Contact your administrator !!", vbInformation + vbOKOnly, "- Notice -")
            ' On a mismatch the form stays open and focus returns to the box for another try.
            TPASSWORD.Focus()
        Else
            SETPASSWORD.Show()
            Me.Close()
        End If
    End Sub

    Private Sub BTCONTINUE_Click(sender As Object, e As EventArgs) Handles BTCONTINUE.Click
        masuk()
    End Sub

    Private Sub TPASSWORD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TPASSWORD.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            masuk()
        End If
    End Sub
End Class
