''' <summary>
''' Backs up, restores and resets the Start layout, which is kept in two places: the StartPage2
''' registry key and start.bin. Each test gets a new instance, and so a fresh temporary folder that
''' is stored as the remembered backup folder. That lets a test tell whether a backup replaced the
''' remembered folder.
''' </summary>
Public Class StartLayoutTests
    Private Const LayoutKey As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\StartPage2"
    Private ReadOnly layoutFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Microsoft", "Windows", "start.bin")
    ''' <summary>
    ''' A random name keeps each test's backups apart.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
        Directory.CreateDirectory(Path.GetDirectoryName(layoutFile))
        ' Clearing the key and the file first means every test starts with no layout unless it
        ' makes one.
        Registry.CurrentUser.DeleteSubKeyTree(LayoutKey, False)
        File.Delete(layoutFile)
        ' This folder is the baseline that RememberedFolder compares against.
        Registry.CurrentUser.CreateSubKey(ConfigKey).SetValue("BackupStartDirectory", folder)
    End Sub

    Private Shared Sub MakeLayout()
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(LayoutKey)
            ' A binary value with a 255 byte, a DWORD and a subkey string with quotes and a
            ' backslash must all come back unchanged after the backup is written out and read back
            ' in.
            key.SetValue("Favorites", New Byte() {1, 2, 255}, RegistryValueKind.Binary)
            key.SetValue("FavoritesVersion", 42, RegistryValueKind.DWord)
            key.CreateSubKey("Sub").SetValue("Name", "a ""quoted"" \ text")
        End Using
    End Sub

    Private Shared Function OpenPanel() As UCBackupStart
        Dim form As MainForm = NewMainForm()
        form.mtiBackupStart.RaiseClick()
        Return Panel(Of UCBackupStart)(form)
    End Function

    Private Shared Function RememberedFolder() As String
        Return CStr(Registry.CurrentUser.OpenSubKey(ConfigKey).GetValue("BackupStartDirectory"))
    End Function

    <Fact>
    Public Sub BackupRestoreAndSystemDefault()
        MakeLayout()
        File.WriteAllText(layoutFile, "tiles")
        Dim panel As UCBackupStart = OpenPanel()
        Dim backupFolder As String = Path.Combine(folder, "backup")
        Directory.CreateDirectory(backupFolder)
        ' BeforeAnswer sets the folder browser's path before its OK is sent, and the second dialog
        ' is answered No.
        BeforeAnswer = Sub() panel.FolderBrowserDialog1.SelectedPath = backupFolder
        Answer(AddressOf panel.btxBackupStart.PerformClick, DialogResult.OK, DialogResult.No)
        BeforeAnswer = Nothing
        Assert.True(File.Exists(Path.Combine(backupFolder, "StartLayout.reg")))
        Assert.Equal("tiles", File.ReadAllText(Path.Combine(backupFolder, "start.bin")))
        ' A complete backup replaces the remembered folder with the chosen one.
        Assert.Equal(backupFolder, RememberedFolder())

        ' Deleting the key and changing the file make sure the restore has to write both of them
        ' back.
        Registry.CurrentUser.DeleteSubKeyTree(LayoutKey)
        File.WriteAllText(layoutFile, "changed")
        Answer(AddressOf panel.btxRestoreStart.PerformClick, DialogResult.OK, DialogResult.No)
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(LayoutKey)
            Assert.Equal(New Byte() {1, 2, 255}, key.GetValue("Favorites"))
            Assert.Equal(42, key.GetValue("FavoritesVersion"))
            Assert.Equal("a ""quoted"" \ text", key.OpenSubKey("Sub").GetValue("Name"))
        End Using
        Assert.Equal("tiles", File.ReadAllText(layoutFile))

        ' Yes confirms the reset to the system default, and No answers the dialog that follows;
        ' afterwards the key and start.bin are both gone.
        Answer(AddressOf panel.btnxSystemDefault.PerformClick, DialogResult.Yes, DialogResult.No)
        Assert.Null(Registry.CurrentUser.OpenSubKey(LayoutKey))
        Assert.False(File.Exists(layoutFile))
    End Sub

    <Fact>
    Public Sub BackupWithoutTheKeyOrTheLayoutFileRemembersNoFolder()
        Dim panel As UCBackupStart = OpenPanel()
        Dim backupFolder As String = Path.Combine(folder, "backup")
        Directory.CreateDirectory(backupFolder)
        BeforeAnswer = Sub() panel.FolderBrowserDialog1.SelectedPath = backupFolder

        ' The key is missing: nothing is written.
        File.WriteAllText(layoutFile, "tiles")
        Answer(AddressOf panel.btxBackupStart.PerformClick, DialogResult.OK, DialogResult.No)
        ' The backup writes neither file when the key is missing, and the remembered folder stays
        ' the baseline.
        Assert.Empty(Directory.GetFiles(backupFolder))
        Assert.Equal(folder, RememberedFolder())

        ' start.bin is missing: no start.bin, and the folder is not remembered.
        MakeLayout()
        ' With the key present but start.bin missing, the backup still leaves the remembered
        ' folder unchanged.
        File.Delete(layoutFile)
        Answer(AddressOf panel.btxBackupStart.PerformClick, DialogResult.OK, DialogResult.No)
        BeforeAnswer = Nothing
        Assert.False(File.Exists(Path.Combine(backupFolder, "start.bin")))
        Assert.Equal(folder, RememberedFolder())
    End Sub

    <Fact>
    Public Sub RestoreFromAFolderWithoutStartLayoutRegChangesNothing()
        ' Only start.bin is in the folder. Without StartLayout.reg, the restore must leave the
        ' current file untouched and must not create the key.
        File.WriteAllText(Path.Combine(folder, "start.bin"), "backup")
        File.WriteAllText(layoutFile, "current")
        Dim panel As UCBackupStart = OpenPanel()
        Answer(AddressOf panel.btxRestoreStart.PerformClick, DialogResult.OK)
        Assert.Equal("current", File.ReadAllText(layoutFile))
        Assert.Null(Registry.CurrentUser.OpenSubKey(LayoutKey))
    End Sub
End Class
