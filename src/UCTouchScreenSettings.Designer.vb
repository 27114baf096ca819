<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCTouchScreenSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCTouchScreenSettings))
        Me.gbFriction = New System.Windows.Forms.GroupBox()
        Me.lblFrictionAmount = New System.Windows.Forms.Label()
        Me.nudFriction = New System.Windows.Forms.NumericUpDown()
        Me.lblFriction = New System.Windows.Forms.Label()
        Me.btxOK = New DevComponents.DotNetBar.ButtonX()
        Me.btxRestore = New DevComponents.DotNetBar.ButtonX()
        Me.btxBack = New DevComponents.DotNetBar.ButtonX()
        Me.grbTouch = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblDisableTouch = New System.Windows.Forms.Label()
        Me.sbDisableTouch = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.gbFriction.SuspendLayout()
        CType(Me.nudFriction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbTouch.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbFriction
        '
        Me.gbFriction.Controls.Add(Me.lblFrictionAmount)
        Me.gbFriction.Controls.Add(Me.nudFriction)
        Me.gbFriction.Controls.Add(Me.lblFriction)
        Me.gbFriction.Location = New System.Drawing.Point(119, 28)
        Me.gbFriction.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbFriction.Name = "gbFriction"
        Me.gbFriction.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbFriction.Size = New System.Drawing.Size(611, 356)
        Me.gbFriction.TabIndex = 71
        Me.gbFriction.TabStop = False
        Me.gbFriction.Text = "Friction"
        '
        'lblFrictionAmount
        '
        Me.lblFrictionAmount.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrictionAmount.Location = New System.Drawing.Point(29, 152)
        Me.lblFrictionAmount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFrictionAmount.Name = "lblFrictionAmount"
        Me.lblFrictionAmount.Size = New System.Drawing.Size(273, 22)
        Me.lblFrictionAmount.TabIndex = 74
        Me.lblFrictionAmount.Text = "Friction amount:"
        Me.lblFrictionAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudFriction
        '
        Me.nudFriction.Location = New System.Drawing.Point(308, 153)
        Me.nudFriction.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.nudFriction.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.nudFriction.Name = "nudFriction"
        Me.nudFriction.Size = New System.Drawing.Size(76, 23)
        Me.nudFriction.TabIndex = 73
        Me.nudFriction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFriction
        '
        Me.lblFriction.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFriction.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblFriction.Location = New System.Drawing.Point(2, 19)
        Me.lblFriction.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFriction.Name = "lblFriction"
        Me.lblFriction.Size = New System.Drawing.Size(607, 115)
        Me.lblFriction.TabIndex = 5
        Me.lblFriction.Text = resources.GetString("lblFriction.Text")
        '
        'btxOK
        '
        Me.btxOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxOK.Image = CType(resources.GetObject("btxOK.Image"), System.Drawing.Image)
        Me.btxOK.Location = New System.Drawing.Point(658, 422)
        Me.btxOK.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btxOK.Name = "btxOK"
        Me.btxOK.Size = New System.Drawing.Size(96, 34)
        Me.btxOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btxOK.TabIndex = 88
        Me.btxOK.Text = "OK"
        '
        'btxRestore
        '
        Me.btxRestore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxRestore.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxRestore.Image = CType(resources.GetObject("btxRestore.Image"), System.Drawing.Image)
        Me.btxRestore.Location = New System.Drawing.Point(557, 422)
        Me.btxRestore.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btxRestore.Name = "btxRestore"
        Me.btxRestore.Size = New System.Drawing.Size(96, 34)
        Me.btxRestore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btxRestore.TabIndex = 87
        Me.btxRestore.Text = "Default"
        '
        'btxBack
        '
        Me.btxBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxBack.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxBack.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.btxBack.Location = New System.Drawing.Point(9, 422)
        Me.btxBack.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btxBack.Name = "btxBack"
        Me.btxBack.Size = New System.Drawing.Size(96, 34)
        Me.btxBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btxBack.TabIndex = 86
        Me.btxBack.Text = "Back"
        '
        'grbTouch
        '
        Me.grbTouch.Controls.Add(Me.PictureBox1)
        Me.grbTouch.Controls.Add(Me.gbFriction)
        Me.grbTouch.Location = New System.Drawing.Point(14, 16)
        Me.grbTouch.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grbTouch.Name = "grbTouch"
        Me.grbTouch.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grbTouch.Size = New System.Drawing.Size(740, 397)
        Me.grbTouch.TabIndex = 89
        Me.grbTouch.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 38)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 124)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 72
        Me.PictureBox1.TabStop = False
        '
        'lblDisableTouch
        '
        Me.lblDisableTouch.AutoSize = True
        Me.lblDisableTouch.BackColor = System.Drawing.Color.Transparent
        Me.lblDisableTouch.Location = New System.Drawing.Point(133, 16)
        Me.lblDisableTouch.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDisableTouch.Name = "lblDisableTouch"
        Me.lblDisableTouch.Size = New System.Drawing.Size(129, 15)
        Me.lblDisableTouch.TabIndex = 91
        Me.lblDisableTouch.Text = "Disable touch screen"
        '
        'sbDisableTouch
        '
        '
        '
        '
        Me.sbDisableTouch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sbDisableTouch.Location = New System.Drawing.Point(43, 10)
        Me.sbDisableTouch.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.sbDisableTouch.Name = "sbDisableTouch"
        Me.sbDisableTouch.Size = New System.Drawing.Size(85, 30)
        Me.sbDisableTouch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sbDisableTouch.TabIndex = 90
        '
        'UCTouchScreenSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.lblDisableTouch)
        Me.Controls.Add(Me.btxOK)
        Me.Controls.Add(Me.sbDisableTouch)
        Me.Controls.Add(Me.btxRestore)
        Me.Controls.Add(Me.btxBack)
        Me.Controls.Add(Me.grbTouch)
        Me.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCTouchScreenSettings"
        Me.Size = New System.Drawing.Size(768, 465)
        Me.gbFriction.ResumeLayout(False)
        CType(Me.nudFriction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTouch.ResumeLayout(False)
        Me.grbTouch.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbFriction As System.Windows.Forms.GroupBox
    Friend WithEvents lblFriction As System.Windows.Forms.Label
    Friend WithEvents lblFrictionAmount As System.Windows.Forms.Label
    Friend WithEvents nudFriction As System.Windows.Forms.NumericUpDown
    Friend WithEvents btxOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxRestore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxBack As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grbTouch As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDisableTouch As System.Windows.Forms.Label
    Friend WithEvents sbDisableTouch As DevComponents.DotNetBar.Controls.SwitchButton

End Class
