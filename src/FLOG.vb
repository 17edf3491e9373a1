''' <summary>
''' Loads a text log file from the application's startup folder into a list, one item per line, and
''' lets the user empty both the file and the list.
''' </summary>
Public Class FLOG

    Private Sub FLOG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' A missing or unreadable file shows its error in a message box and leaves the list
            ' empty.
            LISTLOG.Items.AddRange(IO.File.ReadAllLines(Application.StartupPath & "\elnetro.txt"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ClearLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearLogToolStripMenuItem.Click
        Try
            ' The file is emptied before the list is cleared, so if the write fails the list still
            ' shows the old entries.
            IO.File.WriteAllText(Application.StartupPath & "\elnetro.txt", "")
            LISTLOG.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        Process.Start("https://www.elnetro.co.id/kontak")
    End Sub
End Class
