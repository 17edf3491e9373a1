Imports System.Reflection
Imports Folder_Protector
Imports Folder_Protector.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: the way in through LOGIN, and an answer to each modal window that a
' click opens, as a user would give it.
Module Dialogs
    ReadOnly Property LogFile As String = IO.Path.Combine(Windows.Forms.Application.StartupPath, "elnetro.txt")

    Function LoggedIn() As FPROTECT
        MyProject.Forms.LOGIN.Show()
        MyProject.Forms.LOGIN.TPASSWORD.Text = MySettings.Default.CTPU
        Assert.Empty(Answering(Sub() MyProject.Forms.LOGIN.BTLOGIN.PerformClick()))
        Return MyProject.Forms.FPROTECT
    End Function

    ' Runs the click; a folder dialog gets OK on the path that the test set, a message box is
    ' read and closed. Gives back the messages in the order they came.
    Function Answering(ByVal click As Action) As List(Of String)
        Dim messages As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dialog In Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso answered.Add(f)).ToArray()
                    Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text Is Nothing Then
                        dialog.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick()
                    Else
                        messages.Add(CStr(text.GetValue(dialog)))
                        dialog.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            click()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function
End Module
