<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCWindowsStoreRegion
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCWindowsStoreRegion))
        Me.lblWindowStoreRegion = New System.Windows.Forms.Label()
        Me.lblSwitchTo = New System.Windows.Forms.Label()
        Me.lblCurrentLocation = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.btxBack = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btxOpenWindowsStore = New DevComponents.DotNetBar.ButtonX()
        Me.btxConvertToUS = New DevComponents.DotNetBar.ButtonX()
        Me.btxApply = New DevComponents.DotNetBar.ButtonX()
        Me.lilConvertToCurrentStore = New System.Windows.Forms.LinkLabel()
        Me.btxRefresh = New DevComponents.DotNetBar.ButtonX()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblWindowStoreRegion
        '
        Me.lblWindowStoreRegion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWindowStoreRegion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWindowStoreRegion.Location = New System.Drawing.Point(129, 13)
        Me.lblWindowStoreRegion.Name = "lblWindowStoreRegion"
        Me.lblWindowStoreRegion.Size = New System.Drawing.Size(617, 124)
        Me.lblWindowStoreRegion.TabIndex = 12
        Me.lblWindowStoreRegion.Text = resources.GetString("lblWindowStoreRegion.Text")
        '
        'lblSwitchTo
        '
        Me.lblSwitchTo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSwitchTo.Location = New System.Drawing.Point(75, 268)
        Me.lblSwitchTo.Name = "lblSwitchTo"
        Me.lblSwitchTo.Size = New System.Drawing.Size(182, 23)
        Me.lblSwitchTo.TabIndex = 11
        Me.lblSwitchTo.Text = "Switch store location to:"
        Me.lblSwitchTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrentLocation
        '
        Me.lblCurrentLocation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrentLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCurrentLocation.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentLocation.Location = New System.Drawing.Point(106, 161)
        Me.lblCurrentLocation.Name = "lblCurrentLocation"
        Me.lblCurrentLocation.Size = New System.Drawing.Size(556, 32)
        Me.lblCurrentLocation.TabIndex = 10
        Me.lblCurrentLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ItemHeight = 15
        Me.ComboBox1.Location = New System.Drawing.Point(264, 269)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(295, 23)
        Me.ComboBox1.TabIndex = 8
        '
        'btxBack
        '
        Me.btxBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxBack.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxBack.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.btxBack.Location = New System.Drawing.Point(11, 422)
        Me.btxBack.Name = "btxBack"
        Me.btxBack.Size = New System.Drawing.Size(109, 34)
        Me.btxBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxBack.TabIndex = 84
        Me.btxBack.Text = "Back"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 85
        Me.PictureBox1.TabStop = False
        '
        'btxOpenWindowsStore
        '
        Me.btxOpenWindowsStore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxOpenWindowsStore.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxOpenWindowsStore.Image = CType(resources.GetObject("btxOpenWindowsStore.Image"), System.Drawing.Image)
        Me.btxOpenWindowsStore.Location = New System.Drawing.Point(414, 422)
        Me.btxOpenWindowsStore.Name = "btxOpenWindowsStore"
        Me.btxOpenWindowsStore.Size = New System.Drawing.Size(109, 34)
        Me.btxOpenWindowsStore.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxOpenWindowsStore.TabIndex = 87
        Me.btxOpenWindowsStore.Text = "Open  Store"
        '
        'btxConvertToUS
        '
        Me.btxConvertToUS.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxConvertToUS.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxConvertToUS.Image = CType(resources.GetObject("btxConvertToUS.Image"), System.Drawing.Image)
        Me.btxConvertToUS.Location = New System.Drawing.Point(531, 422)
        Me.btxConvertToUS.Name = "btxConvertToUS"
        Me.btxConvertToUS.Size = New System.Drawing.Size(109, 34)
        Me.btxConvertToUS.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxConvertToUS.TabIndex = 88
        Me.btxConvertToUS.Text = "Convert to US"
        '
        'btxApply
        '
        Me.btxApply.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxApply.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxApply.Image = CType(resources.GetObject("btxApply.Image"), System.Drawing.Image)
        Me.btxApply.Location = New System.Drawing.Point(648, 422)
        Me.btxApply.Name = "btxApply"
        Me.btxApply.Size = New System.Drawing.Size(109, 34)
        Me.btxApply.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxApply.TabIndex = 89
        Me.btxApply.Text = "Apply"
        '
        'lilConvertToCurrentStore
        '
        Me.lilConvertToCurrentStore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lilConvertToCurrentStore.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lilConvertToCurrentStore.Location = New System.Drawing.Point(30, 203)
        Me.lilConvertToCurrentStore.Name = "lilConvertToCurrentStore"
        Me.lilConvertToCurrentStore.Size = New System.Drawing.Size(709, 29)
        Me.lilConvertToCurrentStore.TabIndex = 90
        Me.lilConvertToCurrentStore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btxRefresh
        '
        Me.btxRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxRefresh.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxRefresh.Image = CType(resources.GetObject("btxRefresh.Image"), System.Drawing.Image)
        Me.btxRefresh.Location = New System.Drawing.Point(297, 422)
        Me.btxRefresh.Name = "btxRefresh"
        Me.btxRefresh.Size = New System.Drawing.Size(109, 34)
        Me.btxRefresh.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxRefresh.TabIndex = 91
        Me.btxRefresh.Text = "Refresh"
        '
        'UCWindowsStoreRegion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.btxRefresh)
        Me.Controls.Add(Me.lilConvertToCurrentStore)
        Me.Controls.Add(Me.btxApply)
        Me.Controls.Add(Me.btxConvertToUS)
        Me.Controls.Add(Me.btxOpenWindowsStore)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btxBack)
        Me.Controls.Add(Me.lblWindowStoreRegion)
        Me.Controls.Add(Me.lblSwitchTo)
        Me.Controls.Add(Me.lblCurrentLocation)
        Me.Controls.Add(Me.ComboBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCWindowsStoreRegion"
        Me.Size = New System.Drawing.Size(768, 465)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblWindowStoreRegion As System.Windows.Forms.Label
    Friend WithEvents lblSwitchTo As System.Windows.Forms.Label
    Friend WithEvents lblCurrentLocation As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btxBack As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btxOpenWindowsStore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxConvertToUS As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxApply As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lilConvertToCurrentStore As System.Windows.Forms.LinkLabel
    Friend WithEvents btxRefresh As DevComponents.DotNetBar.ButtonX

End Class
