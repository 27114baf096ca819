<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCTweakAppStore
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCTweakAppStore))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btxBack = New DevComponents.DotNetBar.ButtonX()
        Me.btxRestore = New DevComponents.DotNetBar.ButtonX()
        Me.btxOK = New DevComponents.DotNetBar.ButtonX()
        Me.lblRemoveWindowsStore = New System.Windows.Forms.Label()
        Me.sbRemoveWindowsStore = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.grbWinStore = New System.Windows.Forms.GroupBox()
        Me.lblEnableStoreOnWTG = New System.Windows.Forms.Label()
        Me.lblDisableAutoDownload = New System.Windows.Forms.Label()
        Me.sbEnableWindowsStoreOnWTG = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.sbDisableAutoDownload = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        Me.grbWinStore.SuspendLayout()
        Me.SuspendLayout()
        '
        'btxBack
        '
        Me.btxBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxBack.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btxBack.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.btxBack.Location = New System.Drawing.Point(11, 422)
        Me.btxBack.Name = "btxBack"
        Me.btxBack.Size = New System.Drawing.Size(109, 34)
        Me.btxBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btxBack.TabIndex = 83
        Me.btxBack.Text = "BACK"
        '
        'btxRestore
        '
        Me.btxRestore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxRestore.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btxRestore.Image = CType(resources.GetObject("btxRestore.Image"), System.Drawing.Image)
        Me.btxRestore.Location = New System.Drawing.Point(531, 422)
        Me.btxRestore.Name = "btxRestore"
        Me.btxRestore.Size = New System.Drawing.Size(109, 34)
        Me.btxRestore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btxRestore.TabIndex = 84
        Me.btxRestore.Text = "DEFAULT"
        '
        'btxOK
        '
        Me.btxOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxOK.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btxOK.Image = CType(resources.GetObject("btxOK.Image"), System.Drawing.Image)
        Me.btxOK.Location = New System.Drawing.Point(646, 422)
        Me.btxOK.Name = "btxOK"
        Me.btxOK.Size = New System.Drawing.Size(109, 34)
        Me.btxOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btxOK.TabIndex = 85
        Me.btxOK.Text = "OK"
        '
        'lblRemoveWindowsStore
        '
        Me.lblRemoveWindowsStore.AutoSize = True
        Me.lblRemoveWindowsStore.BackColor = System.Drawing.Color.Transparent
        Me.lblRemoveWindowsStore.Location = New System.Drawing.Point(122, 15)
        Me.lblRemoveWindowsStore.Name = "lblRemoveWindowsStore"
        Me.lblRemoveWindowsStore.Size = New System.Drawing.Size(147, 15)
        Me.lblRemoveWindowsStore.TabIndex = 87
        Me.lblRemoveWindowsStore.Text = "Remove Windows Store"
        '
        'sbRemoveWindowsStore
        '
        '
        '
        '
        Me.sbRemoveWindowsStore.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.sbRemoveWindowsStore.Location = New System.Drawing.Point(33, 6)
        Me.sbRemoveWindowsStore.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.sbRemoveWindowsStore.Name = "sbRemoveWindowsStore"
        Me.sbRemoveWindowsStore.Size = New System.Drawing.Size(85, 30)
        Me.sbRemoveWindowsStore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sbRemoveWindowsStore.TabIndex = 86
        '
        'grbWinStore
        '
        Me.grbWinStore.Controls.Add(Me.lblEnableStoreOnWTG)
        Me.grbWinStore.Controls.Add(Me.lblDisableAutoDownload)
        Me.grbWinStore.Controls.Add(Me.sbEnableWindowsStoreOnWTG)
        Me.grbWinStore.Controls.Add(Me.sbDisableAutoDownload)
        Me.grbWinStore.Location = New System.Drawing.Point(12, 14)
        Me.grbWinStore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grbWinStore.Name = "grbWinStore"
        Me.grbWinStore.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grbWinStore.Size = New System.Drawing.Size(744, 399)
        Me.grbWinStore.TabIndex = 88
        Me.grbWinStore.TabStop = False
        '
        'lblEnableStoreOnWTG
        '
        Me.lblEnableStoreOnWTG.AutoSize = True
        Me.lblEnableStoreOnWTG.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.lblEnableStoreOnWTG, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.lblEnableStoreOnWTG, resources.GetString("lblEnableStoreOnWTG.BalloonText"))
        Me.lblEnableStoreOnWTG.Location = New System.Drawing.Point(161, 96)
        Me.lblEnableStoreOnWTG.Name = "lblEnableStoreOnWTG"
        Me.lblEnableStoreOnWTG.Size = New System.Drawing.Size(233, 15)
        Me.lblEnableStoreOnWTG.TabIndex = 69
        Me.lblEnableStoreOnWTG.Text = "Enable Windows Store on Windows To Go"
        '
        'lblDisableAutoDownload
        '
        Me.lblDisableAutoDownload.AutoSize = True
        Me.lblDisableAutoDownload.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.lblDisableAutoDownload, Nothing)
        Me.BalloonTip1.SetBalloonText(Me.lblDisableAutoDownload, resources.GetString("lblDisableAutoDownload.BalloonText"))
        Me.lblDisableAutoDownload.Location = New System.Drawing.Point(162, 54)
        Me.lblDisableAutoDownload.Name = "lblDisableAutoDownload"
        Me.lblDisableAutoDownload.Size = New System.Drawing.Size(279, 15)
        Me.lblDisableAutoDownload.TabIndex = 67
        Me.lblDisableAutoDownload.Text = "Disable customer experience improvement program"
        '
        'sbEnableWindowsStoreOnWTG
        '
        '
        '
        '
        Me.sbEnableWindowsStoreOnWTG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.sbEnableWindowsStoreOnWTG.Location = New System.Drawing.Point(70, 90)
        Me.sbEnableWindowsStoreOnWTG.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.sbEnableWindowsStoreOnWTG.Name = "sbEnableWindowsStoreOnWTG"
        Me.sbEnableWindowsStoreOnWTG.Size = New System.Drawing.Size(85, 30)
        Me.sbEnableWindowsStoreOnWTG.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sbEnableWindowsStoreOnWTG.TabIndex = 68
        '
        'sbDisableAutoDownload
        '
        '
        '
        '
        Me.sbDisableAutoDownload.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.sbDisableAutoDownload.Location = New System.Drawing.Point(70, 47)
        Me.sbDisableAutoDownload.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.sbDisableAutoDownload.Name = "sbDisableAutoDownload"
        Me.sbDisableAutoDownload.Size = New System.Drawing.Size(85, 30)
        Me.sbDisableAutoDownload.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sbDisableAutoDownload.TabIndex = 66
        '
        'UCTweakAppStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.lblRemoveWindowsStore)
        Me.Controls.Add(Me.sbRemoveWindowsStore)
        Me.Controls.Add(Me.grbWinStore)
        Me.Controls.Add(Me.btxOK)
        Me.Controls.Add(Me.btxRestore)
        Me.Controls.Add(Me.btxBack)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "UCTweakAppStore"
        Me.Size = New System.Drawing.Size(768, 465)
        Me.grbWinStore.ResumeLayout(False)
        Me.grbWinStore.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents btxBack As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxRestore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblRemoveWindowsStore As Label
    Friend WithEvents sbRemoveWindowsStore As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents grbWinStore As GroupBox
    Friend WithEvents lblEnableStoreOnWTG As Label
    Friend WithEvents lblDisableAutoDownload As Label
    Friend WithEvents sbEnableWindowsStoreOnWTG As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents sbDisableAutoDownload As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
End Class
