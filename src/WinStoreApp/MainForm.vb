' Main launcher window for a set of Windows Store and system tools. The constructor translates the
' form's texts, builds the title and version label, and then ends the process if the Windows
' version check, the single-instance check or the registration and password check fails. Only
' after that are fonts and colours applied. Each tile does one of two things. It either opens a
' user control in a modal panel that slides in from the left, or it starts an external program and
' shows any exception message. Dragging the title panel moves the window as if it were a real
' caption bar.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports DevComponents.DotNetBar.Metro
Imports System.Management
Imports W10MPCL.DetectHardwares
Imports W10MPCL.RegisterPWDOK
Imports W10MPCL.InstanceRunning
Imports W10MPCL.DetectWindowsVersion
Imports W10MPCL.SetDotNetBar
Imports W10MPCL.ShowHelpTip
Imports W10MPCL.MultiLanguage
Imports W10MPCL.FormSetting

Namespace WinStoreApp
Public Class MainForm

    Private Declare Sub keybd_event Lib "user32.dll" (ByVal bVk As IntPtr, ByVal bScan As IntPtr, ByVal dwFlags As IntPtr, ByVal dwExtraInfo As IntPtr)
    Private Const VK_STARTKEY As Integer = &H5B
    Private Const KEYEVENTF_KEYUP As Integer = &H2
    Private Const KEYEVENTF_KEYDOWN As Integer = &H0
    Private Const VK_I As Integer = &H49 ' VK_I key
    Private Const VK_END As Integer = &H23 ' END key
    Private Const VK_RETURN As Integer = &HD ' ENTER key

    ''' <summary>
    ''' Each field holds the panel instance currently shown, so the matching public Cancel method
    ''' closes that same instance. A tile click replaces the field with a new control every time.
    ''' </summary>
    Dim o_UCWinStoreRegion As UCWindowsStoreRegion
    Dim o_UCTweakAppStore As UCTweakAppStore
    Dim o_UCBackupStart As UCBackupStart
    Dim o_TouchScreen As UCTouchScreenSettings

    ''' <summary>
    ''' These are English defaults; MultiLanguage may replace them before the constructor uses them.
    ''' </summary>
    Dim strVersion As String = "Version"
    Dim strNoTouchScreen As String = "No Touch Screen detected"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MultiLanguage()

        ' Initial setting

        peTitle.Text = appTitle.Split("-")(1).Trim

        lblVersion.Text = strVersion + "  v: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        ' End stops the process at once, without the normal form closing. These checks run before
        ' SetControlProperty, so a failed check exits before any styling is done.
        If Not WindowsVersionOK() Then End
        If InstanceRunning() Then End
        If Not RegisteredAndPasswordOK(Me) Then End

        ' Set all controls' font size
        SetControlProperty()

        MetroShell1.CaptionVisible = True
        ' Dividing by the scaling factor turns the scaled pixel height of peTitle back into
        ' unscaled units. For example, a height of 60 at a factor of 1.5 gives 40.
        MetroShell1.CaptionHeight = peTitle.Height / GetScalingFactor()

    End Sub

    ''' <summary>
    ''' Runs before the title and version text are built, so both use the translated appTitle and
    ''' strVersion. English keeps the designer text.
    ''' </summary>
    Private Sub MultiLanguage()
        ' Modify MainForm Language
        If Not CurrentLanguage = LanguageType.English.ToString Then

            ' MainForm
            appTitle = AssemblyTitleUpdateLangText(1974)

            ' UI Ribbon TabStripItems, Controls
            ComponentUpdateLangText(peTitle, 1551)

            ' Metro Tile items
            MetroTileItemUpdateLangText(mtiPCSettings, 835)
            MetroTileItemUpdateLangText(mtiWindowsStoreRegion, 1540, 1549)
            MetroTileItemUpdateLangText(mtiWinStoreTweaker, 1541)
            MetroTileItemUpdateLangText(mtiTouchSettings, 1543)
            MetroTileItemUpdateLangText(mtiWinStoreAppUninstaller, 1946)
            MetroTileItemUpdateLangText(mti1ClickCleaner, 1545)
            MetroTileItemUpdateLangText(mtiWindowsUtilities, 1546)
            MetroTileItemUpdateLangText(mtiBackupStart, 2533)
            MetroTileItemUpdateLangText(mtiCleanWinStoreCache, 1548)

            ' String in Class
            StringUpdateLangText(strVersion, 772)       ' "Version"
            StringUpdateLangText(strNoTouchScreen, 1552) ' "No Touch Screen detected"

        End If
    End Sub

    ''' <summary>
    ''' Fonts are set first, then the DotNetBar colour scheme is applied through a new StyleManager.
    ''' </summary>
    Private Sub SetControlProperty()
        ' Set Form and all controls' font size
        SetFormAllControlsFontSize(Me)

        ' Set DotNetBar Forms and Controls ColorScheme

        SetDotNetBarColorSchemeStyle(New DevComponents.DotNetBar.StyleManager())
    End Sub

    ''' <summary>
    ''' A new control is built on every click, so no state is kept between one opening of the panel
    ''' and the next.
    ''' </summary>
    Private Sub mtiWindowsStoreRegion_Click(sender As Object, e As EventArgs) Handles mtiWindowsStoreRegion.Click
        o_UCWinStoreRegion = New UCWindowsStoreRegion
        ShowModalPanel(o_UCWinStoreRegion, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    ''' <summary>
    ''' This is called from outside the form and uses the same slide side that opened the panel. It
    ''' depends on the click handler having run first, because the field stays Nothing until then.
    ''' </summary>
    Public Sub CancelWindowsStoreRegion()
        CloseModalPanel(o_UCWinStoreRegion, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    Private Sub mtiWinStoreTweakerI_Click(sender As Object, e As EventArgs) Handles mtiWinStoreTweaker.Click
        o_UCTweakAppStore = New UCTweakAppStore
        ShowModalPanel(o_UCTweakAppStore, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    Public Sub CancelTweakI()
        CloseModalPanel(o_UCTweakAppStore, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    Private Sub mtiBackupStart_Click(sender As Object, e As EventArgs) Handles mtiBackupStart.Click
        o_UCBackupStart = New UCBackupStart
        ShowModalPanel(o_UCBackupStart, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    Public Sub CancelBackupStart()
        CloseModalPanel(o_UCBackupStart, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    ''' <summary>
    ''' When no touch device is found, a toast shows for 5000 ms in the middle of the form and no
    ''' panel is created.
    ''' </summary>
    Private Sub mtiTouchSettings_Click(sender As Object, e As EventArgs) Handles mtiTouchSettings.Click

        ' Check if Touch Screen exists
        If DetectTouchScreen.Count = 0 Then
            ToastNotification(Me, strNoTouchScreen, 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
            Return
        End If

        o_TouchScreen = New UCTouchScreenSettings
        ShowModalPanel(o_TouchScreen, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    Public Sub CancelTouchScreenSettings()
        CloseModalPanel(o_TouchScreen, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    Private Sub mtiPCSettings_Click(sender As Object, e As EventArgs) Handles mtiPCSettings.Click
        Try
            ' The argument string starts with a space. Failures such as a missing executable are
            ' caught and shown as a message instead of ending the app.
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Windows) & "\System32\SystemPropertiesComputerName.exe", " -pintohome")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub mtiWindowsUtilities_Click(sender As Object, e As EventArgs) Handles mtiWindowsUtilities.Click
        Try
            ' These helper programs are looked for in the folder of this program's executable, not
            ' on the PATH.
            Process.Start(Application.StartupPath & "\WindowsUtilities.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub mtiCleanWinStoreCache_Click(sender As Object, e As EventArgs) Handles mtiCleanWinStoreCache.Click
        Try
            Process.Start(Environment.SystemDirectory & "\Wsreset.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub mtiWinStoreAppUninstaller_Click(sender As Object, e As EventArgs) Handles mtiWinStoreAppUninstaller.Click
        Try
            Process.Start(Application.StartupPath & "\Win8AppUninstaller.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub mti1ClickCleaner_Click(sender As Object, e As EventArgs) Handles mti1ClickCleaner.Click
        Try
            Process.Start(Application.StartupPath & "\1ClickCleaner.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ' Drag the Form
    Const WM_NCLBUTTONDOWN As Short = &HA1S
    Const HTCAPTION As Short = 2
    Private Declare Function ReleaseCapture Lib "user32" Alias "ReleaseCapture" () As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    ''' <summary>
    ''' Releasing mouse capture and then sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat
    ''' the press as a press on the title bar. The system's own move loop then drags the form. Only
    ''' the left button starts a drag.
    ''' </summary>
    Private Sub paeTitle_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles peTitle.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            Call SendMessage(Me.Handle.ToInt32(), WM_NCLBUTTONDOWN, HTCAPTION, 0)
        End If
    End Sub

    ''' <summary>
    ''' Close goes through the normal form closing events, unlike the End calls in the constructor.
    ''' </summary>
    Private Sub pibClose_Click(sender As Object, e As EventArgs) Handles pibClose.Click
        Close()
    End Sub

End Class
End Namespace
