Namespace WinStoreApp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pibClose As System.Windows.Forms.PictureBox
    Friend WithEvents peTitle As DevComponents.DotNetBar.PanelEx
    Friend WithEvents MetroTilePanel1 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents mtiPCSettings As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents mtiWindowsStoreRegion As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents mtiWinStoreTweaker As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents mtiTouchSettings As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents mtiWinStoreAppUninstaller As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents mti1ClickCleaner As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents mtiWindowsUtilities As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents mtiCleanWinStoreCache As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroShell1 As DevComponents.DotNetBar.Metro.MetroShell
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents mtiBackupStart As DevComponents.DotNetBar.Metro.MetroTileItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MetroTileFrame9 As DevComponents.DotNetBar.Metro.MetroTileFrame = New DevComponents.DotNetBar.Metro.MetroTileFrame()
        Dim MetroTileFrame1 As DevComponents.DotNetBar.Metro.MetroTileFrame = New DevComponents.DotNetBar.Metro.MetroTileFrame()
        Dim MetroTileFrame3 As DevComponents.DotNetBar.Metro.MetroTileFrame = New DevComponents.DotNetBar.Metro.MetroTileFrame()
        Dim MetroTileFrame6 As DevComponents.DotNetBar.Metro.MetroTileFrame = New DevComponents.DotNetBar.Metro.MetroTileFrame()
        Dim MetroTileFrame7 As DevComponents.DotNetBar.Metro.MetroTileFrame = New DevComponents.DotNetBar.Metro.MetroTileFrame()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.pibClose = New System.Windows.Forms.PictureBox()
        Me.peTitle = New DevComponents.DotNetBar.PanelEx()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.MetroTilePanel1 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.mtiPCSettings = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiWindowsStoreRegion = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiWinStoreTweaker = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiBackupStart = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiTouchSettings = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiWinStoreAppUninstaller = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mti1ClickCleaner = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiWindowsUtilities = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.mtiCleanWinStoreCache = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroShell1 = New DevComponents.DotNetBar.Metro.MetroShell()
        CType(Me.pibClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.peTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'MetroTileFrame1
        '
        MetroTileFrame1.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        MetroTileFrame1.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileFrame3
        '
        MetroTileFrame3.Text = ""
        MetroTileFrame3.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.DarkBlue
        MetroTileFrame3.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileFrame6
        '
        MetroTileFrame6.Text = ""
        MetroTileFrame6.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Green
        MetroTileFrame6.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileFrame7
        '
        MetroTileFrame7.Text = ""
        MetroTileFrame7.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Orange
        MetroTileFrame7.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileFrame9
        '
        MetroTileFrame9.Text = "Windows Store App Install Path Region"
        MetroTileFrame9.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        MetroTileFrame9.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        MetroTileFrame9.TileStyle.WordWrap = True
        '
        'pibClose
        '
        Me.pibClose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pibClose.BackColor = System.Drawing.Color.Transparent
        Me.pibClose.ForeColor = System.Drawing.Color.Black
        Me.pibClose.Image = CType(resources.GetObject("pibClose.Image"), System.Drawing.Image)
        Me.pibClose.Location = New System.Drawing.Point(725, 4)
        Me.pibClose.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pibClose.Name = "pibClose"
        Me.pibClose.Size = New System.Drawing.Size(48, 48)
        Me.pibClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pibClose.TabIndex = 2
        Me.pibClose.TabStop = False
        '
        'peTitle
        '
        Me.peTitle.CanvasColor = System.Drawing.SystemColors.Control
        Me.peTitle.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.peTitle.Controls.Add(Me.lblVersion)
        Me.peTitle.Controls.Add(Me.pibClose)
        Me.peTitle.DisabledBackColor = System.Drawing.Color.Empty
        Me.peTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.peTitle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.peTitle.Location = New System.Drawing.Point(1, 1)
        Me.peTitle.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.peTitle.Name = "peTitle"
        Me.peTitle.Size = New System.Drawing.Size(781, 56)
        Me.peTitle.Style.BackColor1.Color = System.Drawing.Color.White
        Me.peTitle.Style.BackColor2.Color = System.Drawing.Color.Moccasin
        Me.peTitle.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.peTitle.Style.Font = New System.Drawing.Font("Segoe UI", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.peTitle.Style.ForeColor.Color = System.Drawing.Color.Sienna
        Me.peTitle.Style.GradientAngle = 90
        Me.peTitle.TabIndex = 1
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblVersion.ForeColor = System.Drawing.Color.Black
        Me.lblVersion.Location = New System.Drawing.Point(605, 32)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(0, 15)
        Me.lblVersion.TabIndex = 3
        '
        'MetroTilePanel1
        '
        '
        '
        '
        Me.MetroTilePanel1.BackgroundStyle.Class = ""
        Me.MetroTilePanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel1.BackColor = System.Drawing.Color.White
        Me.MetroTilePanel1.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroTilePanel1.DragDropSupport = True
        Me.MetroTilePanel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTilePanel1.ForeColor = System.Drawing.Color.Black
        Me.MetroTilePanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.MetroTilePanel1.ItemSpacing = 24
        Me.MetroTilePanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.MetroTilePanel1.Location = New System.Drawing.Point(1, 57)
        Me.MetroTilePanel1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MetroTilePanel1.Name = "MetroTilePanel1"
        Me.MetroTilePanel1.ReserveLeftSpace = False
        Me.MetroTilePanel1.Size = New System.Drawing.Size(781, 475)
        Me.MetroTilePanel1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.MetroTilePanel1.TabIndex = 2
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.ItemSpacing = 10
        Me.ItemContainer1.MultiLine = True
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mtiPCSettings, Me.mtiWindowsStoreRegion, Me.mtiWinStoreTweaker, Me.mtiBackupStart, Me.mtiTouchSettings, Me.mtiWinStoreAppUninstaller, Me.mti1ClickCleaner, Me.mtiWindowsUtilities, Me.mtiCleanWinStoreCache})
        Me.ItemContainer1.TitleMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.TitleStyle.Class = ""
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'mtiPCSettings
        '
        Me.mtiPCSettings.Image = CType(resources.GetObject("mtiPCSettings.Image"), System.Drawing.Image)
        Me.mtiPCSettings.Name = "mtiPCSettings"
        Me.mtiPCSettings.SymbolColor = System.Drawing.Color.Empty
        Me.mtiPCSettings.Text = "PC Settings"
        Me.mtiPCSettings.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Magenta
        Me.mtiPCSettings.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiPCSettings.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'mtiWindowsStoreRegion
        '
        Me.mtiWindowsStoreRegion.AutoRotateFramesInterval = 8200
        Me.mtiWindowsStoreRegion.Frames.Add(MetroTileFrame9)
        Me.mtiWindowsStoreRegion.Image = CType(resources.GetObject("mtiWindowsStoreRegion.Image"), System.Drawing.Image)
        Me.mtiWindowsStoreRegion.Name = "mtiWindowsStoreRegion"
        Me.mtiWindowsStoreRegion.SymbolColor = System.Drawing.Color.Empty
        Me.mtiWindowsStoreRegion.Text = "Move Windows Store App Install Path"
        Me.mtiWindowsStoreRegion.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        Me.mtiWindowsStoreRegion.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiWindowsStoreRegion.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtiWindowsStoreRegion.TileStyle.WordWrap = True
        '
        'mtiWinStoreTweaker
        '
        Me.mtiWinStoreTweaker.AutoRotateFramesInterval = 8200
        Me.mtiWinStoreTweaker.Image = CType(resources.GetObject("mtiWinStoreTweaker.Image"), System.Drawing.Image)
        Me.mtiWinStoreTweaker.Name = "mtiWinStoreTweaker"
        Me.mtiWinStoreTweaker.SymbolColor = System.Drawing.Color.Empty
        Me.mtiWinStoreTweaker.Text = "Windows Store Tweaker"
        Me.mtiWinStoreTweaker.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.[Default]
        Me.mtiWinStoreTweaker.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiWinStoreTweaker.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtiWinStoreTweaker.TitleTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        '
        'mtiBackupStart
        '
        Me.mtiBackupStart.Image = CType(resources.GetObject("mtiBackupStart.Image"), System.Drawing.Image)
        Me.mtiBackupStart.Name = "mtiBackupStart"
        Me.mtiBackupStart.SymbolColor = System.Drawing.Color.Empty
        Me.mtiBackupStart.Text = "Backup/Restore Start"
        Me.mtiBackupStart.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Orange
        Me.mtiBackupStart.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiBackupStart.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'mtiTouchSettings
        '
        Me.mtiTouchSettings.Image = CType(resources.GetObject("mtiTouchSettings.Image"), System.Drawing.Image)
        Me.mtiTouchSettings.Name = "mtiTouchSettings"
        Me.mtiTouchSettings.SymbolColor = System.Drawing.Color.Empty
        Me.mtiTouchSettings.Text = "Touch Settings"
        Me.mtiTouchSettings.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Indigo
        Me.mtiTouchSettings.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiTouchSettings.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'mtiWinStoreAppUninstaller
        '
        Me.mtiWinStoreAppUninstaller.AutoRotateFramesInterval = 6000
        Me.mtiWinStoreAppUninstaller.Image = CType(resources.GetObject("mtiWinStoreAppUninstaller.Image"), System.Drawing.Image)
        Me.mtiWinStoreAppUninstaller.Name = "mtiWinStoreAppUninstaller"
        Me.mtiWinStoreAppUninstaller.SymbolColor = System.Drawing.Color.Empty
        Me.mtiWinStoreAppUninstaller.Text = "Windows 8"
        Me.mtiWinStoreAppUninstaller.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Blue
        Me.mtiWinStoreAppUninstaller.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiWinStoreAppUninstaller.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'mti1ClickCleaner
        '
        Me.mti1ClickCleaner.Image = CType(resources.GetObject("mti1ClickCleaner.Image"), System.Drawing.Image)
        Me.mti1ClickCleaner.Name = "mti1ClickCleaner"
        Me.mti1ClickCleaner.SymbolColor = System.Drawing.Color.Empty
        Me.mti1ClickCleaner.Text = "Launch) 1-Click Cleaner"
        Me.mti1ClickCleaner.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Lime
        Me.mti1ClickCleaner.TileSize = New System.Drawing.Size(200, 100)
        Me.mti1ClickCleaner.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'mtiWindowsUtilities
        '
        Me.mtiWindowsUtilities.AutoRotateFramesInterval = 6100
        Me.mtiWindowsUtilities.Image = CType(resources.GetObject("mtiWindowsUtilities.Image"), System.Drawing.Image)
        Me.mtiWindowsUtilities.Name = "mtiWindowsUtilities"
        Me.mtiWindowsUtilities.SymbolColor = System.Drawing.Color.Empty
        Me.mtiWindowsUtilities.Text = "Launch) Windows Utilities"
        Me.mtiWindowsUtilities.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.DarkOlive
        Me.mtiWindowsUtilities.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiWindowsUtilities.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'mtiCleanWinStoreCache
        '
        Me.mtiCleanWinStoreCache.Image = CType(resources.GetObject("mtiCleanWinStoreCache.Image"), System.Drawing.Image)
        Me.mtiCleanWinStoreCache.Name = "mtiCleanWinStoreCache"
        Me.mtiCleanWinStoreCache.SymbolColor = System.Drawing.Color.Empty
        Me.mtiCleanWinStoreCache.Text = "Clean Windows Store Cache"
        Me.mtiCleanWinStoreCache.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.DarkOrange
        Me.mtiCleanWinStoreCache.TileSize = New System.Drawing.Size(200, 100)
        Me.mtiCleanWinStoreCache.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroShell1
        '
        '
        '
        '
        Me.MetroShell1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroShell1.BackColor = System.Drawing.Color.White
        Me.MetroShell1.CanCustomize = False
        Me.MetroShell1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MetroShell1.ForeColor = System.Drawing.Color.Black
        Me.MetroShell1.HelpButtonText = Nothing
        Me.MetroShell1.HelpButtonVisible = False
        Me.MetroShell1.Location = New System.Drawing.Point(1, 57)
        Me.MetroShell1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MetroShell1.Name = "MetroShell1"
        Me.MetroShell1.SettingsButtonVisible = False
        Me.MetroShell1.Size = New System.Drawing.Size(781, 475)
        Me.MetroShell1.SystemText.MaximizeRibbonText = "&Maximize the Ribbon"
        Me.MetroShell1.SystemText.MinimizeRibbonText = "Mi&nimize the Ribbon"
        Me.MetroShell1.SystemText.QatAddItemText = "&Add to Quick Access Toolbar"
        Me.MetroShell1.SystemText.QatCustomizeMenuLabel = "<b>Customize Quick Access Toolbar</b>"
        Me.MetroShell1.SystemText.QatCustomizeText = "C&ustomize Quick Access Toolbar..."
        Me.MetroShell1.SystemText.QatDialogAddButton = "&Add >>"
        Me.MetroShell1.SystemText.QatDialogCancelButton = "Cancel"
        Me.MetroShell1.SystemText.QatDialogCaption = "Customize Quick Access Toolbar"
        Me.MetroShell1.SystemText.QatDialogCategoriesLabel = "&Choose commands from:"
        Me.MetroShell1.SystemText.QatDialogOkButton = "OK"
        Me.MetroShell1.SystemText.QatDialogPlacementCheckbox = "&Place Quick Access Toolbar below the Ribbon"
        Me.MetroShell1.SystemText.QatDialogRemoveButton = "&Remove"
        Me.MetroShell1.SystemText.QatPlaceAboveRibbonText = "Show Quick Access Toolbar &above the Ribbon"
        Me.MetroShell1.SystemText.QatPlaceBelowRibbonText = "&Place Quick Access Toolbar below the Ribbon"
        Me.MetroShell1.SystemText.QatRemoveItemText = "&Remove from Quick Access Toolbar"
        Me.MetroShell1.TabIndex = 3
        Me.MetroShell1.TabStripFont = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(783, 533)
        Me.CloseBoxVisible = False
        Me.Controls.Add(Me.MetroTilePanel1)
        Me.Controls.Add(Me.MetroShell1)
        Me.Controls.Add(Me.peTitle)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(516, 310)
        Me.Name = "MainForm"
        Me.Sizable = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.pibClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.peTitle.ResumeLayout(False)
        Me.peTitle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
