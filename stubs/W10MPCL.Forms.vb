' Stands in for the W10MPCL library's helpers for the program's forms and controls, on Windows Forms
' and the DotNetBar stand-in.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace W10MPCL
    Public Module SetCheckbox
        ''' <summary>Sets every SwitchButton in the control's tree to the value.</summary>
        Public Sub TurnoffAllSwitchButton(control As Control, value As Boolean)
            For Each child As Control In control.Controls
                If TypeOf child Is SwitchButton Then DirectCast(child, SwitchButton).Value = value
                TurnoffAllSwitchButton(child, value)
            Next
        End Sub
    End Module

    Public Module SetDotNetBar
        Public Sub SetDotNetBarColorSchemeStyle(styleManager As StyleManager)
            styleManager.ManagerStyle = eDotNetBarStyle.Metro
        End Sub
    End Module

    Public Module FormSetting
        ''' <summary>Gives the control and its children the font size the user chose (FontSize under the config key); none chosen keeps the designed sizes.</summary>
        Public Sub SetFormAllControlsFontSize(control As Control)
            Dim size As Integer = OperateRegistry.REG_DWORD_GetValue(Registry.CurrentUser, SubProgramRegistryConfigKey, "FontSize", 0)
            If size <= 0 Then Return
            control.Font = New Font(control.Font.FontFamily, size, control.Font.Style)
            For Each child As Control In control.Controls
                SetFormAllControlsFontSize(child)
            Next
        End Sub

        Public Function GetScalingFactor() As Single
            Using graphics As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return graphics.DpiX / 96
            End Using
        End Function

        Public Sub WaitCursor(isOn As Boolean, owner As Control, sender As Object)
            owner.Cursor = If(isOn, Cursors.WaitCursor, Cursors.Default)
            If TypeOf sender Is Control Then DirectCast(sender, Control).Enabled = Not isOn
        End Sub
    End Module

    Public Module ShowHelpTip
        ''' <summary>Shows the text over the control at the position and takes it away after the milliseconds.</summary>
        Public Sub ToastNotification(parent As Control, text As String, milliseconds As Integer, position As eToastPosition)
            Dim toast As New Label With {.Text = text, .AutoSize = True, .Padding = New Padding(12), .BackColor = Color.DimGray, .ForeColor = Color.White}
            parent.Controls.Add(toast)
            toast.Location = New Point((parent.ClientSize.Width - toast.Width) \ 2, (parent.ClientSize.Height - toast.Height) \ 2)
            toast.BringToFront()
            Dim timer As New Timer With {.Interval = milliseconds, .Enabled = True}
            AddHandler timer.Tick, Sub()
                                       timer.Dispose()
                                       toast.Dispose()
                                   End Sub
        End Sub

        ''' <summary>Gives a balloon about to show the program's title as its caption.</summary>
        Public Sub BalloonTip_BalloonDisplaying(sender As Object, e As EventArgs)
            DirectCast(sender, BalloonTip).Caption = appTitle
        End Sub
    End Module
End Namespace
