Imports Folder_Protector.My

Public Class PasswordTests
    ''' <summary>
    ''' Must equal LOGIN's notice exactly, because the tests compare the whole captured message.
    ''' </summary>
    Const Refusal = "Your password is false :)" & vbCrLf & "Try again." & vbCrLf & "Contact your administrator !!"

    <Fact>
    Sub LoginOpensFPROTECTOnlyForTheRightPassword()
        Dim forms = MyProject.Forms
        ' FPROTECT can still be visible from an earlier test, and the tests run one at a time;
        ' hiding it shows that a wrong password doesn't open it.
        forms.FPROTECT.Hide()
        forms.LOGIN.Show()
        ' The extra character makes the text differ from the saved password whatever its value.
        forms.LOGIN.TPASSWORD.Text = MySettings.Default.CTPU & "x"
        Assert.Equal(Refusal, Answering(Sub() forms.LOGIN.BTLOGIN.PerformClick()).Single())
        Assert.False(forms.FPROTECT.Visible)
        Assert.True(forms.LOGIN.Visible)

        Assert.True(LoggedIn().Visible)
        Assert.False(forms.LOGIN.Visible)
    End Sub

    <Fact>
    Sub SetPasswordAsksForTheCurrentOneAndLoginTakesTheNewOne()
        Dim forms = MyProject.Forms
        Dim old = MySettings.Default.CTPU
        Try
            ' The menu item opens FCONTINUE, which asks for the current password before
            ' SETPASSWORD appears.
            LoggedIn().SetPasswordToolStripMenuItem.PerformClick()
            forms.FCONTINUE.TPASSWORD.Text = old & "x"
            Assert.Equal(Refusal, Answering(Sub() forms.FCONTINUE.BTCONTINUE.PerformClick()).Single())
            Assert.False(forms.SETPASSWORD.Visible)

            forms.FCONTINUE.TPASSWORD.Text = old
            Assert.Empty(Answering(Sub() forms.FCONTINUE.BTCONTINUE.PerformClick()))
            Assert.True(forms.SETPASSWORD.Visible)
            forms.SETPASSWORD.TPASSWORD.Text = old & "new"
            ' Saving shows exactly one confirmation and closes the form.
            Assert.Single(Answering(Sub() forms.SETPASSWORD.BTSAVE.PerformClick()))
            Assert.False(forms.SETPASSWORD.Visible)

            ' LOGIN was hidden by the earlier login, so it is shown again to try the new password.
            forms.LOGIN.Show()
            forms.LOGIN.TPASSWORD.Text = old & "new"
            Assert.Empty(Answering(Sub() forms.LOGIN.BTLOGIN.PerformClick()))
            Assert.False(forms.LOGIN.Visible)
        Finally
            ' Restored and saved even on failure, so later tests and runs log in with the old
            ' password.
            MySettings.Default.CTPU = old
            MySettings.Default.Save()
        End Try
    End Sub
End Class
