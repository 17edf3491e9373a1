''' <summary>
''' Checks the typed password against the saved CTPU setting, from the button or from Enter in the
''' password box. A match shows FPROTECT and hides this form; a mismatch shows a notice and puts
''' focus back in the box.
''' </summary>
Public Class LOGIN

    Sub masuk()
        If Not TPASSWORD.Text = My.Settings.CTPU Then
            MsgBox("Your password is false :)" & vbCrLf & "Try again." & vbCrLf & "Contact your administrator !!", vbInformation + vbOKOnly, "- Notice -")
            TPASSWORD.Focus()
        Else
            ' LOGIN is the main form: closing it would end the program, so it only hides.
            FPROTECT.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub LOGIN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LBPASSWORD.Font = cufon.GetInstance(14, FontStyle.Regular)
    End Sub

    Private Sub BTLOGIN_Click(sender As Object, e As EventArgs) Handles BTLOGIN.Click
        masuk()
    End Sub

    Private Sub TPASSWORD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TPASSWORD.KeyPress
        ' Enter comes in as a carriage return, so pressing it in the box acts like the button.
        If e.KeyChar = ControlChars.Cr Then
            masuk()
        End If
    End Sub
End Class
