<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCBackupStart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCBackupStart))
        Me.lblBackupTiles = New System.Windows.Forms.Label()
        Me.gbStartLayout = New System.Windows.Forms.GroupBox()
        Me.btnxSystemDefault = New DevComponents.DotNetBar.ButtonX()
        Me.btxRestoreStart = New DevComponents.DotNetBar.ButtonX()
        Me.btxBackupStart = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btxBack = New DevComponents.DotNetBar.ButtonX()
        Me.gbStartLayout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBackupTiles
        '
        Me.lblBackupTiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBackupTiles.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblBackupTiles.Location = New System.Drawing.Point(143, 27)
        Me.lblBackupTiles.Name = "lblBackupTiles"
        Me.lblBackupTiles.Size = New System.Drawing.Size(575, 262)
        Me.lblBackupTiles.TabIndex = 0
        Me.lblBackupTiles.Text = resources.GetString("lblBackupTiles.Text")
        '
        'gbStartLayout
        '
        Me.gbStartLayout.Controls.Add(Me.btnxSystemDefault)
        Me.gbStartLayout.Controls.Add(Me.btxRestoreStart)
        Me.gbStartLayout.Controls.Add(Me.btxBackupStart)
        Me.gbStartLayout.Controls.Add(Me.PictureBox1)
        Me.gbStartLayout.Controls.Add(Me.lblBackupTiles)
        Me.gbStartLayout.Location = New System.Drawing.Point(15, 11)
        Me.gbStartLayout.Name = "gbStartLayout"
        Me.gbStartLayout.Size = New System.Drawing.Size(739, 402)
        Me.gbStartLayout.TabIndex = 1
        Me.gbStartLayout.TabStop = False
        Me.gbStartLayout.Text = "Backup start layout (windows 8 style):"
        '
        'btnxSystemDefault
        '
        Me.btnxSystemDefault.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnxSystemDefault.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnxSystemDefault.Location = New System.Drawing.Point(610, 356)
        Me.btnxSystemDefault.Name = "btnxSystemDefault"
        Me.btnxSystemDefault.Size = New System.Drawing.Size(116, 34)
        Me.btnxSystemDefault.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnxSystemDefault.TabIndex = 89
        Me.btnxSystemDefault.Text = "System default"
        '
        'btxRestoreStart
        '
        Me.btxRestoreStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxRestoreStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxRestoreStart.Location = New System.Drawing.Point(488, 356)
        Me.btxRestoreStart.Name = "btxRestoreStart"
        Me.btxRestoreStart.Size = New System.Drawing.Size(116, 34)
        Me.btxRestoreStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxRestoreStart.TabIndex = 89
        Me.btxRestoreStart.Text = "Restore start"
        '
        'btxBackupStart
        '
        Me.btxBackupStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxBackupStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxBackupStart.Location = New System.Drawing.Point(366, 356)
        Me.btxBackupStart.Name = "btxBackupStart"
        Me.btxBackupStart.Size = New System.Drawing.Size(116, 34)
        Me.btxBackupStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxBackupStart.TabIndex = 88
        Me.btxBackupStart.Text = "Backup start"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 63)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'btxBack
        '
        Me.btxBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btxBack.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btxBack.Image = CType(resources.GetObject("btxBack.Image"), System.Drawing.Image)
        Me.btxBack.Location = New System.Drawing.Point(9, 422)
        Me.btxBack.Name = "btxBack"
        Me.btxBack.Size = New System.Drawing.Size(96, 34)
        Me.btxBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btxBack.TabIndex = 87
        Me.btxBack.Text = "Back"
        '
        'UCBackupStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.btxBack)
        Me.Controls.Add(Me.gbStartLayout)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "UCBackupStart"
        Me.Size = New System.Drawing.Size(768, 465)
        Me.gbStartLayout.ResumeLayout(False)
        Me.gbStartLayout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblBackupTiles As Label
    Friend WithEvents gbStartLayout As GroupBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents btxBack As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxRestoreStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btxBackupStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnxSystemDefault As DevComponents.DotNetBar.ButtonX
End Class
