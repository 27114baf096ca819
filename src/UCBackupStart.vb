' A user control that backs up, restores and resets the current user's Start menu layout. Backup
' exports the Explorer StartPage2 registry key to StartLayout.reg in a chosen folder and copies
' start.bin next to it from the local application data Windows folder. Restore imports that .reg
' file and copies start.bin back, and reset deletes both the key and the file. The last backup
' folder is kept in the program's registry config through BackupStartDirectory, which seeds the
' folder dialog for both backup and restore. Each action runs between WaitCursor calls, shows any
' exception's message, and restore and reset then offer a logoff.
Imports System.IO
Imports Microsoft.Win32
Imports W10MPCL
Public Class UCBackupStart

    ''' <summary>
    ''' Shared so that the Shared BackupStartDirectory property can reach it.
    ''' </summary>
    Private Shared configKeyName As String = SoftwareInfo.SubProgramRegistryConfigKey
    ''' <summary>
    ''' Folder holding start.bin: backup copies from it, restore copies into it, and reset deletes
    ''' from it.
    ''' </summary>
    Private defaultLayoutsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\Microsoft\Windows\"
    Private defaultLayoutsFile As String = "start.bin"
    ''' <summary>
    ''' Path relative to HKEY_CURRENT_USER: export adds the hive name in front, and reset deletes
    ''' this whole subtree.
    ''' </summary>
    Private startLayoutKey As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\StartPage2"

    ''' <summary>
    ''' Default English messages; in other languages MultiLanguage passes each one to
    ''' StringUpdateLangText with its text number.
    ''' </summary>
    Private strBackupDone As String = "Backup startup layout succeeded. Backup folder:"
    Private strRestoreAfterLogOff As String = "After logoff or reboot system, the start menu layout or tiles will be restore."
    Private strConfirmSystemDefault As String = "The action will restore default setting and restart system, do you want to continue."
    Private strSystemDefaultDone As String = "Restore default setting end, must re logon or restart system."
    Private strOpenBackupFolder As String = "Do you want open the backup folder."

    ''' <summary>
    ''' Texts are set first, then control fonts are scaled.
    ''' </summary>
    Private Sub UserControlBackupStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MultiLanguage()  '調用多语言函数.
        SetControlProperty() '窗体缩放.
        lblBackupTiles.ForeColor = Color.DimGray
    End Sub

    Private Sub MultiLanguage()
        ' In English the designer's English texts and the str fields stay as they are.
        If (W10MPCL.MultiLanguage.CurrentLanguage <> W10MPCL.MultiLanguage.LanguageType.English.ToString()) Then
            W10MPCL.MultiLanguage.ComponentUpdateLangText(gbStartLayout, 2534)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblBackupTiles, 2535)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxBackupStart, 115)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxRestoreStart, 116)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btnxSystemDefault, 919)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxBack, 1558)
            W10MPCL.MultiLanguage.StringUpdateLangText(strBackupDone, 2536)
            W10MPCL.MultiLanguage.StringUpdateLangText(strRestoreAfterLogOff, 2537)
            W10MPCL.MultiLanguage.StringUpdateLangText(strConfirmSystemDefault, 2310)
            W10MPCL.MultiLanguage.StringUpdateLangText(strSystemDefaultDone, 2539)
            W10MPCL.MultiLanguage.StringUpdateLangText(strOpenBackupFolder, 343)
        End If
    End Sub

    Private Sub SetControlProperty()
        FormSetting.SetFormAllControlsFontSize(Me)
    End Sub

    ''' <summary>
    ''' Each step runs only if the one before it succeeded. The registry export must return True
    ''' before start.bin is copied. The folder is remembered only when ShellCopy returns 0, and any
    ''' other result ends the action without a message. For example, choosing D:\Bak writes
    ''' D:\Bak\StartLayout.reg and D:\Bak\start.bin.
    ''' </summary>
    Private Sub btxBackupStart_Click(sender As Object, e As EventArgs) Handles btxBackupStart.Click
        Dim directory As String = BackupStartDirectory
        ' The getter already falls back to StartupPath when no value is stored, so this check
        ' covers a stored empty string.
        If (directory = "") Then directory = Application.StartupPath
        FolderBrowserDialog1.SelectedPath = directory
        FolderBrowserDialog1.ShowNewFolderButton = True
        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            directory = FolderBrowserDialog1.SelectedPath
            FormSetting.WaitCursor(True, Me, sender)
            Try
                If (BackupRestoreRegistryKey.ExportRegKey(directory + "\StartLayout.reg", "HKEY_CURRENT_USER\" + startLayoutKey, False)) Then
                    If (FileOperate.ShellCopy(defaultLayoutsFolder + "\" + defaultLayoutsFile, directory, False, True) = 0) Then
                        BackupStartDirectory = directory
                        If (MessageBox.Show(strBackupDone + " " + strOpenBackupFolder, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                            ' The "/e," argument opens Explorer at the backup folder.
                            Process.Start("explorer", "/e," + directory)
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            FormSetting.WaitCursor(False, Me, sender)
        End If
    End Sub

    ''' <summary>
    ''' Expects the two file names that backup writes in the chosen folder. Unlike backup, this does
    ''' not store the chosen folder in BackupStartDirectory.
    ''' </summary>
    Private Sub btxRestoreStart_Click(sender As Object, e As EventArgs) Handles btxRestoreStart.Click
        Dim directory As String = BackupStartDirectory
        If (directory = "") Then directory = Application.StartupPath
        FolderBrowserDialog1.SelectedPath = directory
        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            directory = FolderBrowserDialog1.SelectedPath
            FormSetting.WaitCursor(True, Me, sender)
            Try
                If (BackupRestoreRegistryKey.ImportRegKey(directory + "\StartLayout.reg")) Then
                    ' Uses the literal start.bin name rather than the defaultLayoutsFile field.
                    If (FileOperate.ShellCopy(directory + "\start.bin", defaultLayoutsFolder, False, True) = 0) Then
                        If (MessageBox.Show(strRestoreAfterLogOff, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                            ' The restored key and file take effect only after the user logs off,
                            ' as strRestoreAfterLogOff tells them.
                            Shutdown.ExitWindows(Shutdown.RestartOptions.LogOff, True)
                        End If
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            FormSetting.WaitCursor(False, Me, sender)
        End If
    End Sub

    ''' <summary>
    ''' Nothing is deleted unless the user confirms first. DeleteSubKeyTree with False does not
    ''' throw when the key is absent, and File.Delete does not throw for a missing file, so a reset
    ''' on an already default setup still reaches the logoff prompt.
    ''' </summary>
    Private Sub btnxSystemDefault_Click(sender As Object, e As EventArgs) Handles btnxSystemDefault.Click
        If (MessageBox.Show(strConfirmSystemDefault, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
            FormSetting.WaitCursor(True, Me, sender)
            Try
                Registry.CurrentUser.DeleteSubKeyTree(startLayoutKey, False)
                File.Delete(defaultLayoutsFolder + "\" + defaultLayoutsFile)
                If (MessageBox.Show(strSystemDefaultDone, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                    Shutdown.ExitWindows(Shutdown.RestartOptions.LogOff, True)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            FormSetting.WaitCursor(False, Me, sender)
        End If
    End Sub

    ''' <summary>
    ''' Stored under HKEY_CURRENT_USER in the config key as the value BackupStartDirectory; when
    ''' that value is absent, reads return Application.StartupPath.
    ''' </summary>
    Private Shared Property BackupStartDirectory As String
        Set(value As String)
            OperateRegistry.REG_SZ_SetValue(Registry.CurrentUser, configKeyName, "BackupStartDirectory", value, False)
        End Set
        Get
            Return OperateRegistry.REG_SZ_GetValue(Registry.CurrentUser, configKeyName, "BackupStartDirectory", Application.StartupPath)
        End Get
    End Property

    Private Sub btxBack_Click(sender As Object, e As EventArgs) Handles btxBack.Click
        ' Hands control back to MainForm to leave this page.
        MainForm.CancelBackupStart()
    End Sub
End Class
