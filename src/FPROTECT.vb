' Hides a chosen folder by renaming it with a brace-enclosed suffix, and restores it by cutting
' the name back at its last dot. Buttons and menu items share two routines, lockini and unlockini.
' Each one browses with FDIRBROW, refuses a fixed set of protected locations, renames with
' DirectoryInfo.MoveTo, and then updates TPATH, PBAR, PSTATUS and plays a sound. Folder_Load must
' fill classIDs before either routine runs. A successful lock also appends to a log file and
' stores the path in My.Settings.SVLAST, which CKSHOWLAST reads back.
Imports System.IO
Imports System.ComponentModel
Public Class FPROTECT
    ''' <summary>
    ''' These paths are uppercased so they can be compared with the uppercased TPATH text in the
    ''' protected-folder checks.
    ''' </summary>
    Public DK As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToUpper
    Public CUs As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile).ToUpper
    ''' <summary>
    ''' Keeps the first three characters of the system folder, the drive root, e.g.
    ''' "C:\WINDOWS\system32" gives "C:\".
    ''' </summary>
    Public MyC As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3)
    ''' <summary>
    ''' Only the literal is uppercased, so "C:\" + "USERS" gives "C:\USERS".
    ''' </summary>
    Public Usr As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3) + "Users".ToUpper
    Public WS As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows).ToUpper
    Public PF As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles).ToUpper
    Public PFx86 As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).ToUpper
    Public PD As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData).ToUpper
    Public MSO As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3) + "MSOCache".ToUpper
    Public BIOS As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3) + "BIOS".ToUpper
    Public WBT As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3) + "$WINDOWS.~BT".ToUpper
    Public DRV As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3) + "drivers".ToUpper
    Public AMDz As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3) + "AMD".ToUpper
    Public INTz As String = Mid(Environment.GetFolderPath(Environment.SpecialFolder.System), 1, 3) + "intel".ToUpper

    Public status As String
    ''' <summary>
    ''' Six suffixes, each starting with a dot, filled by Folder_Load; locking always appends index
    ''' 0.
    ''' </summary>
    Dim classIDs(5) As String
    Sub simpanLAST()
        My.Settings.SVLAST = TPATH.Text
        My.Settings.Save()
    End Sub
    'sub simpan LOG'
    Sub simpanLOG()
        ' File.AppendText creates the log beside the executable if it is missing; any write error
        ' goes back to the caller.
        Dim SW As StreamWriter
        SW = File.AppendText(Application.StartupPath & "\elnetro.txt")
        ' WriteLine plus vbCrLf leaves a blank line between entries.
        SW.WriteLine(CStr(Now) & " >>[LAST PATH LOCKED]: " & TPATH.Text & vbCrLf)
        SW.Close()
    End Sub
    Sub selamatdatang()
        My.Computer.Audio.Play(My.Resources.Welcome_User,
        AudioPlayMode.Background)
    End Sub
    Sub folderdikunci()
        My.Computer.Audio.Play(My.Resources.Folder_Lock,
        AudioPlayMode.Background)
    End Sub
    Sub foldertidakdikunci()
        My.Computer.Audio.Play(My.Resources.Folder_Unlock,
        AudioPlayMode.Background)
    End Sub
    'sub classID'
    Private Sub Folder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        status = ""
        classIDs(0) = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"
        classIDs(1) = ".{21EC2020-3AEA-1069-A2DD-08002B30309D}"
        classIDs(2) = ".{2559a1f4-21d7-11d4-bdaf-00c04f60b9f0}"
        classIDs(3) = ".{645FF040-5081-101B-9F08-00AA002F954E}"
        classIDs(4) = ".{2559a1f1-21d7-11d4-bdaf-00c04f60b9f0}"
        classIDs(5) = ".{7007ACC7-3202-11D1-AAD2-00805FC1270E}"
        selamatdatang()
    End Sub

    ''' <summary>
    ''' For each suffix found anywhere in stat, cuts stat to the text from its last dot, e.g.
    ''' "D:\DATA\PHOTOS.{…}" becomes ".{…}"; with no match it returns stat unchanged.
    ''' </summary>
    Private Function getstatus(ByVal stat As String) As String
        Dim i As Integer = 0
        While i <= 5
            If stat.LastIndexOf(classIDs(i)) <> -1 Then
                stat = stat.Substring(stat.LastIndexOf("."))
            End If
            i += 1
        End While
        Return stat
    End Function
    Sub lockini()
        Try
            If FDIRBROW.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TPATH.Text = FDIRBROW.SelectedPath.ToUpper
                ' If the root of a drive is chosen, di.Parent is Nothing, so the next line throws
                ' and the outer Catch shows "Try another folder".
                Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(FDIRBROW.SelectedPath)
                Dim strConProtect As String = String.Concat(di.Parent.FullName, di.Name)
                ' Desktop, profile, drive root and Users must match exactly, so their subfolders
                ' stay allowed; the other locations block any path containing them, e.g.
                ' "C:\WINDOWS\TEMP" contains WS. The empty checks matter because Contains("") is
                ' always true and would block every folder when a special folder has no path.
                If TPATH.Text = DK Or TPATH.Text = CUs Or TPATH.Text = MyC Or TPATH.Text = Usr Or (WS <> "" And TPATH.Text.Contains(WS)) Or (PF <> "" And TPATH.Text.Contains(PF)) Or (PFx86 <> "" And TPATH.Text.Contains(PFx86)) Or TPATH.Text.Contains(PD) _
                    Or TPATH.Text.Contains(MSO) Or TPATH.Text.Contains(BIOS) Or TPATH.Text.Contains(WBT) Or TPATH.Text.Contains(DRV) Or TPATH.Text.Contains(AMDz) Or TPATH.Text.Contains(INTz) Then
                    MsgBox("==[ Information ]==" & vbNewLine & _
                                         "For security, you can't lock the desktop or folder that contain file(s) system !", MsgBoxStyle.Exclamation, "Notification !")
                    Return
                End If
                status = classIDs(0)
                ' A path that already contains ".{" is treated as locked and is not renamed again.
                If FDIRBROW.SelectedPath.LastIndexOf(".{") = -1 Then
                    If di.Root.Equals(di.Parent.FullName) Then
                        ' The suffix is appended to the folder name, e.g. "D:\DATA\PHOTOS" becomes
                        ' "D:\DATA\PHOTOS" followed by classIDs(0).
                        di.MoveTo(di.Parent.FullName & di.Name & status)
                    Else
                        ' A non-root parent has no trailing separator, so one is added: "D:\DATA"
                        ' + "\" + "PHOTOS" + suffix.
                        di.MoveTo(di.Parent.FullName & "\" & di.Name & status)
                    End If
                    ' Shows the path as picked, without the suffix, so the log line and the saved
                    ' last path record the readable name.
                    TPATH.Text = FDIRBROW.SelectedPath
                    TPATH.BackColor = Color.Black
                    PBAR.Value = 100
                    PSTATUS.Image = My.Resources.lock
                    ' The folder is already locked here, so a log that can't be written is only reported.
                    Try
                        simpanLOG()
                    Catch ex As Exception
                        MsgBox("The folder is locked, but the log could not be saved !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Notification !")
                    End Try

                    ' Runs after the log, so the last path is saved even when logging failed.
                    simpanLAST()
                    folderdikunci()
                Else
                    ' Picking an already locked folder only resets the box.
                    TPATH.Clear()
                    TPATH.BackColor = Color.Empty
                End If
            End If
        Catch ex As Exception
            TPATH.Clear()
            MsgBox("Try another folder !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Notification !")
        End Try
    End Sub

    Sub unlockini()
        Try
            If FDIRBROW.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TPATH.Text = FDIRBROW.SelectedPath.ToUpper
                Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(FDIRBROW.SelectedPath)
                Dim strConProtect As String = String.Concat(di.Parent.FullName, di.Name)
                If TPATH.Text = DK Or TPATH.Text = CUs Or TPATH.Text = MyC Or TPATH.Text = Usr Or (WS <> "" And TPATH.Text.Contains(WS)) Or (PF <> "" And TPATH.Text.Contains(PF)) Or (PFx86 <> "" And TPATH.Text.Contains(PFx86)) Or TPATH.Text.Contains(PD) _
                    Or TPATH.Text.Contains(MSO) Or TPATH.Text.Contains(BIOS) Or TPATH.Text.Contains(WBT) Or TPATH.Text.Contains(DRV) Or TPATH.Text.Contains(AMDz) Or TPATH.Text.Contains(INTz) Then
                    MsgBox("==[ Information ]==" & vbNewLine & _
                            "For security, you can't unlock the desktop or folder that contain file(s) system !", MsgBoxStyle.Exclamation, "Notification !")
                    Return
                End If
                status = classIDs(1)
                ' Without ".{" nothing is renamed and TPATH keeps the uppercased path.
                If FDIRBROW.SelectedPath.LastIndexOf(".{") <> -1 Then
                    status = getstatus(status)
                    ' Removing everything from the last dot restores the name, e.g.
                    ' "D:\DATA\PHOTOS.{…}" becomes "D:\DATA\PHOTOS"; a MoveTo failure, such as an
                    ' existing folder of that name, goes to the Catch.
                    di.MoveTo(FDIRBROW.SelectedPath.Substring(0, FDIRBROW.SelectedPath.LastIndexOf(".")))
                    TPATH.Text = FDIRBROW.SelectedPath.Substring(0, FDIRBROW.SelectedPath.LastIndexOf("."))
                    ' PBAR is set to 0 after an unlock and to 100 after a lock.
                    PBAR.Value = 0
                    TPATH.BackColor = Color.Black
                    PSTATUS.Image = My.Resources.unlock
                    foldertidakdikunci()
                End If
            End If
        Catch ex As Exception
            ' Clearing the box means an error never leaves a path on screen that was not renamed.
            TPATH.Clear()
            MsgBox("Try another folder !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Notification !")
        End Try
    End Sub

    ''' <summary>
    ''' The buttons and the menu items below call the same routines, so a change there affects every
    ''' entry point.
    ''' </summary>
    Private Sub BTLOCK_Click(sender As Object, e As EventArgs) Handles BTLOCK.Click
        lockini()
    End Sub

    Private Sub BTUNLOCK_Click(sender As Object, e As EventArgs) Handles BTUNLOCK.Click
        unlockini()
    End Sub


    Private Sub LockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LockToolStripMenuItem.Click
        lockini()
    End Sub

    Private Sub UnlockToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UnlockToolStripMenuItem.Click
        unlockini()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpToolStripMenuItem.Click
        Process.Start("https://www.folder-help.example/kontak")
    End Sub

    Private Sub TPATH_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TPATH.KeyPress
        ' A null KeyChar discards every typed key, so only code changes the path box.
        e.KeyChar = ControlChars.NullChar
    End Sub

    ''' <summary>
    ''' End stops the whole application, not just this form.
    ''' </summary>
    Private Sub FPROTECT_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        End
    End Sub

    Private Sub SetPasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetPasswordToolStripMenuItem.Click
        FCONTINUE.Show()
    End Sub

    Private Sub FPROTECT_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' End ends the process here as well, so closing this form closes every other open form
        ' too.
        Me.Close()
        End
    End Sub

    'sub menampilkan kotak checklog & last
    Private Sub CKSHOWLAST_CheckedChanged(sender As Object, e As EventArgs) Handles CKSHOWLAST.CheckedChanged
        ' Shows the path that simpanLAST stored after the last successful lock.
        If CKSHOWLAST.Checked Then
            TPATH.BackColor = Color.Black
            TPATH.Text = My.Settings.SVLAST
        Else
            TPATH.BackColor = Color.Empty
            TPATH.Clear()
        End If
    End Sub

    Private Sub CKSHOWLOG_CheckedChanged(sender As Object, e As EventArgs) Handles CKSHOWLOG.CheckedChanged
        ' Unchecking closes FLOG instead of hiding it.
        If CKSHOWLOG.Checked Then
            FLOG.Show()
        Else
            FLOG.Close()
        End If
    End Sub

End Class
