Imports System.IO
Imports Folder_Protector.My

Public Class FolderTests
    ''' <summary>
    ''' Ending that locking adds to a folder's name and that unlocking expects to find and remove.
    ''' </summary>
    Const Suffix = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"

    Private Shared Function NewFolder() As String
        ' Each folder sits under its own random parent, so tests share no paths, and the full path
        ' has no trailing separator before the suffix.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "Data")).FullName
    End Function

    Private Shared Function Choose(ByVal main As Folder_Protector.FPROTECT, ByVal folder As String, ByVal button As Button) As List(Of String)
        ' Set before the click so that the folder dialog, answered OK by Answering, returns this
        ' path to FPROTECT.
        main.FDIRBROW.SelectedPath = folder
        Return Answering(Sub() button.PerformClick())
    End Function

    <Fact>
    Sub LockAppendsTheSuffixAndRecordsThePath()
        Dim main = LoggedIn()
        Dim folder = NewFolder()
        Assert.Empty(Choose(main, folder, main.BTLOCK))
        Assert.False(Directory.Exists(folder))
        Assert.True(Directory.Exists(folder & Suffix))
        ' Each lock appends a line with this marker and the path to the log, and the path is also
        ' saved as SVLAST.
        Assert.Contains(" >>[LAST PATH LOCKED]: " & folder, File.ReadAllText(LogFile))
        Assert.Equal(folder, MySettings.Default.SVLAST)
        Assert.Equal(100, main.PBAR.Value)

        ' A log that can't be opened leaves the folder locked and its path saved.
        File.Delete(LogFile)
        ' A directory in the log file's place makes opening the log fail while the rename itself
        ' still works.
        Directory.CreateDirectory(LogFile)
        Try
            Dim second = NewFolder()
            Assert.Contains("but the log could not be saved", Choose(main, second, main.BTLOCK).Single())
            Assert.True(Directory.Exists(second & Suffix))
            Assert.Equal(second, MySettings.Default.SVLAST)
        Finally
            ' Removed even when an assert fails, so later tests can write the log again.
            Directory.Delete(LogFile)
        End Try
    End Sub

    <Fact>
    Sub LockRefusesTheDesktopAndRenamesNoLockedFolder()
        Dim main = LoggedIn()
        ' Created first so the desktop path exists even where the profile has none.
        Dim desktop = Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop)).FullName
        Assert.Contains("you can't lock the desktop", Choose(main, desktop, main.BTLOCK).Single())
        Assert.True(Directory.Exists(desktop))

        Dim locked = Directory.CreateDirectory(NewFolder() & Suffix).FullName
        ' An already suffixed folder is not renamed again, gets no message, and leaves the path
        ' box empty.
        Assert.Empty(Choose(main, locked, main.BTLOCK))
        Assert.True(Directory.Exists(locked))
        Assert.Equal("", main.TPATH.Text)
    End Sub

    <Fact>
    Sub UnlockGivesTheNameBack()
        Dim main = LoggedIn()
        Dim folder = NewFolder()
        Choose(main, folder, main.BTLOCK)
        Assert.Empty(Choose(main, folder & Suffix, main.BTUNLOCK))
        Assert.True(Directory.Exists(folder))
        Assert.False(Directory.Exists(folder & Suffix))
        ' Unlocking resets the progress bar that a lock fills to 100.
        Assert.Equal(0, main.PBAR.Value)
    End Sub

    <Fact>
    Sub ShowLastShowsTheSavedPath()
        Dim main = LoggedIn()
        ' Changed in memory only, without Save, since the checkbox just reads the current value.
        MySettings.Default.SVLAST = "/saved/path"
        main.CKSHOWLAST.Checked = True
        Assert.Equal("/saved/path", main.TPATH.Text)
        main.CKSHOWLAST.Checked = False
        Assert.Equal("", main.TPATH.Text)
    End Sub

    <Fact>
    Sub ShowLogListsTheLogAndClearLogEmptiesIt()
        Dim main = LoggedIn()
        File.WriteAllLines(LogFile, {"first", "second"})
        Assert.Empty(Answering(Sub() main.CKSHOWLOG.Checked = True))
        Dim log = MyProject.Forms.FLOG
        Assert.Equal({"first", "second"}, log.LISTLOG.Items.Cast(Of String)())
        Assert.Empty(Answering(Sub() log.ClearLogToolStripMenuItem.PerformClick()))
        Assert.Equal("", File.ReadAllText(LogFile))
        Assert.Empty(log.LISTLOG.Items)
        main.CKSHOWLOG.Checked = False
        ' Unchecking closes the log window, so its form is disposed.
        Assert.True(log.IsDisposed)

        File.Delete(LogFile)
        ' A missing log gives one notice naming the file and an empty list.
        Assert.Contains("elnetro.txt", Answering(Sub() main.CKSHOWLOG.Checked = True).Single())
        ' My.Forms makes a fresh FLOG once the old one is disposed, so this reads the window
        ' opened just above.
        Assert.Empty(MyProject.Forms.FLOG.LISTLOG.Items)
        main.CKSHOWLOG.Checked = False
    End Sub
End Class
