<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRepair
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRepair))
        Me.gbRegStore = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btxFixWinStore = New DevComponents.DotNetBar.ButtonX()
        Me.lblFixWinStore = New System.Windows.Forms.Label()
        Me.gbFixSettings = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btxFixSettings = New DevComponents.DotNetBar.ButtonX()
        Me.lblFixSettings = New System.Windows.Forms.Label()
        Me.btxBack = New DevComponents.DotNetBar.ButtonX()
        Me.gbRegWinApp = New System.Windows.Forms.GroupBox()
        Me.cbWindowsApps = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnXFixAllApps = New DevComponents.DotNetBar.ButtonX()
        Me.lblFixWinApps = New System.Windows.Forms.Label()
        Me.gbRegStore.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFixSettings.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRegWinApp.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbRegStore
        '
        Me.gbRegStore.Controls.Add(Me.PictureBox1)
        Me.gbRegStore.Controls.Add(Me.btxFixWinStore)
        Me.gbRegStore.Controls.Add(Me.lblFixWinStore)
        Me.gbRegStore.Location = New System.Drawing.Point(13, 5)
        Me.gbRegStore.Name = "gbRegStore"
        Me.gbRegStore.Size = New System.Drawing.Size(741, 129)
        Me.gbRegStore.TabIndex = 73
        Me.gbRegStore.TabStop = False
        Me.gbRegStore.Text = "Improve Windows Store performance"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'btxFixWinStore
        '
        Me.btxFixWinStore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxFixWinStore.BackColor = System.Drawing.SystemColors.Control
        Me.btxFixWinStore.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btxFixWinStore.Location = New System.Drawing.Point(658, 48)
        Me.btxFixWinStore.Name = "btxFixWinStore"
        Me.btxFixWinStore.Size = New System.Drawing.Size(73, 44)
        Me.btxFixWinStore.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btxFixWinStore.TabIndex = 7
        Me.btxFixWinStore.Text = "Repair"
        '
        'lblFixWinStore
        '
        Me.lblFixWinStore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFixWinStore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFixWinStore.Location = New System.Drawing.Point(92, 25)
        Me.lblFixWinStore.Name = "lblFixWinStore"
        Me.lblFixWinStore.Size = New System.Drawing.Size(551, 96)
        Me.lblFixWinStore.TabIndex = 6
        Me.lblFixWinStore.Text = resources.GetString("lblFixWinStore.Text")
        '
        'gbFixSettings
        '
        Me.gbFixSettings.Controls.Add(Me.PictureBox2)
        Me.gbFixSettings.Controls.Add(Me.btxFixSettings)
        Me.gbFixSettings.Controls.Add(Me.lblFixSettings)
        Me.gbFixSettings.Location = New System.Drawing.Point(13, 141)
        Me.gbFixSettings.Name = "gbFixSettings"
        Me.gbFixSettings.Size = New System.Drawing.Size(741, 129)
        Me.gbFixSettings.TabIndex = 74
        Me.gbFixSettings.TabStop = False
        Me.gbFixSettings.Text = "Repair the app items of Windows Settings"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(20, 29)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 74
        Me.PictureBox2.TabStop = False
        '
        'btxFixSettings
        '
        Me.btxFixSettings.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxFixSettings.BackColor = System.Drawing.SystemColors.Control
        Me.btxFixSettings.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btxFixSettings.Location = New System.Drawing.Point(658, 50)
        Me.btxFixSettings.Name = "btxFixSettings"
        Me.btxFixSettings.Size = New System.Drawing.Size(73, 44)
        Me.btxFixSettings.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btxFixSettings.TabIndex = 7
        Me.btxFixSettings.Text = "Repair"
        '
        'lblFixSettings
        '
        Me.lblFixSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFixSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFixSettings.Location = New System.Drawing.Point(92, 25)
        Me.lblFixSettings.Name = "lblFixSettings"
        Me.lblFixSettings.Size = New System.Drawing.Size(551, 94)
        Me.lblFixSettings.TabIndex = 6
        Me.lblFixSettings.Text = "If apps cannot be installed or uninstalled in Settings, the first main account of Windows may have been set so that the app items of Settings cannot be changed."
        '
        'btxBack
        '
        Me.btxBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxBack.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btxBack.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.btxBack.Location = New System.Drawing.Point(11, 425)
        Me.btxBack.Name = "btxBack"
        Me.btxBack.Size = New System.Drawing.Size(109, 34)
        Me.btxBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btxBack.TabIndex = 84
        Me.btxBack.Text = "Back"
        '
        'gbRegWinApp
        '
        Me.gbRegWinApp.Controls.Add(Me.cbWindowsApps)
        Me.gbRegWinApp.Controls.Add(Me.PictureBox3)
        Me.gbRegWinApp.Controls.Add(Me.btnXFixAllApps)
        Me.gbRegWinApp.Controls.Add(Me.lblFixWinApps)
        Me.gbRegWinApp.Location = New System.Drawing.Point(13, 277)
        Me.gbRegWinApp.Name = "gbRegWinApp"
        Me.gbRegWinApp.Size = New System.Drawing.Size(741, 139)
        Me.gbRegWinApp.TabIndex = 85
        Me.gbRegWinApp.TabStop = False
        Me.gbRegWinApp.Text = "Repair the registration of most Windows apps"
        '
        'cbWindowsApps
        '
        Me.cbWindowsApps.AutoSize = True
        Me.cbWindowsApps.Location = New System.Drawing.Point(95, 109)
        Me.cbWindowsApps.Name = "cbWindowsApps"
        Me.cbWindowsApps.Size = New System.Drawing.Size(176, 19)
        Me.cbWindowsApps.TabIndex = 75
        Me.cbWindowsApps.Text = "Remove and reinstall the apps (back up first)"
        Me.cbWindowsApps.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(20, 29)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 74
        Me.PictureBox3.TabStop = False
        '
        'btnXFixAllApps
        '
        Me.btnXFixAllApps.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnXFixAllApps.BackColor = System.Drawing.SystemColors.Control
        Me.btnXFixAllApps.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnXFixAllApps.Location = New System.Drawing.Point(658, 52)
        Me.btnXFixAllApps.Name = "btnXFixAllApps"
        Me.btnXFixAllApps.Size = New System.Drawing.Size(73, 44)
        Me.btnXFixAllApps.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnXFixAllApps.TabIndex = 7
        Me.btnXFixAllApps.Text = "Repair"
        '
        'lblFixWinApps
        '
        Me.lblFixWinApps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFixWinApps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFixWinApps.Location = New System.Drawing.Point(92, 25)
        Me.lblFixWinApps.Name = "lblFixWinApps"
        Me.lblFixWinApps.Size = New System.Drawing.Size(551, 76)
        Me.lblFixWinApps.TabIndex = 6
        Me.lblFixWinApps.Text = resources.GetString("lblFixWinApps.Text")
        '
        'UCRepair
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.gbRegWinApp)
        Me.Controls.Add(Me.btxBack)
        Me.Controls.Add(Me.gbFixSettings)
        Me.Controls.Add(Me.gbRegStore)
        Me.Font = New System.Drawing.Font("新細明體", 9.0!)
        Me.Name = "UCRepair"
        Me.Size = New System.Drawing.Size(768, 465)
        Me.gbRegStore.ResumeLayout(False)
        Me.gbRegStore.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFixSettings.ResumeLayout(False)
        Me.gbFixSettings.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRegWinApp.ResumeLayout(False)
        Me.gbRegWinApp.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbRegStore As GroupBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents btxFixWinStore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblFixWinStore As Label
    Friend WithEvents gbFixSettings As GroupBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents btxFixSettings As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblFixSettings As Label
    Friend WithEvents btxBack As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gbRegWinApp As GroupBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents btnXFixAllApps As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblFixWinApps As Label
    Friend WithEvents cbWindowsApps As CheckBox
End Class
