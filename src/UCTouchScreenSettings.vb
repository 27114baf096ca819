' Loads the touch settings from one shared tweak object into a switch and a numeric box,
' translates the text unless the language is English, and writes the settings back when OK is
' clicked. Restore resets the values and then runs the OK handler, so saving and the toast happen
' in one place.
Imports W10MPCL.MultiLanguage.LanguageType

Public Class UCTouchScreenSettings
    ' Module_Tweaks 類別屬性
    Private objMyCLSWindowsStore As New Module_Tweaks.MyCLSWindowsStoreTweak
    ' ShowHelpTip Message
    Private strSettingsSaved As String = "Touch screen settings are saved. Restart the computer for them to take effect."

    Private Sub UCTouchScreenSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MultiLanguage()

        SetControlProperty()

        ' 因為 GroupBox 和 Label 皆為透明，所以無法用 BackColor 設定顏色
        lblFriction.ForeColor = Color.DimGray

        ' 初始化 Tweaks
        With objMyCLSWindowsStore
            sbDisableTouch.Value = .DisableTouch
            Try
                ' Setting a value outside the box's Minimum and Maximum throws an exception, which
                ' is swallowed here, so the box keeps its designer value.
                nudFriction.Value = .Friction
            Catch ex As Exception

            End Try
        End With
    End Sub
#Region " Self Function "
    Private Sub MultiLanguage()
        ' English needs no work, because the designer text and the initial message are already
        ' English.
        If W10MPCL.MultiLanguage.CurrentLanguage <> English.ToString() Then
            W10MPCL.MultiLanguage.SwitchButtonUpdateLangText(sbDisableTouch)

            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblDisableTouch, 1571)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(gbFriction, 1572)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblFriction, 1573)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblFrictionAmount, 1572)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxBack, 1558)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxRestore, 116)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxOK, 53)

            ' PopupNotifyForm
            W10MPCL.MultiLanguage.StringUpdateLangText(strSettingsSaved, 991)
        End If
    End Sub

    Private Sub SetControlProperty()
        ' Set all controls font size
        W10MPCL.FormSetting.SetFormAllControlsFontSize(Me)
    End Sub

    Private Sub btxOK_Click(sender As Object, e As EventArgs) Handles btxOK.Click
        With objMyCLSWindowsStore
            .DisableTouch = sbDisableTouch.Value
            ' When the box is disabled, the stored friction is left unchanged, but DisableTouch is
            ' still saved.
            If nudFriction.Enabled = True Then
                .Friction = Convert.ToInt32(nudFriction.Value)
            End If
        End With

        ' 顯示 5 秒後消失
        W10MPCL.ShowHelpTip.ToastNotification(Me, strSettingsSaved, 5000, DevComponents.DotNetBar.eToastPosition.MiddleCenter)
    End Sub

    Private Sub btxRestore_Click(sender As Object, e As EventArgs) Handles btxRestore.Click
        sbDisableTouch.Value = False

        ' The default of 32 goes to both the box and the store, so it is stored even if the box is
        ' disabled.
        nudFriction.Value = 32
        objMyCLSWindowsStore.Friction = 32

        ' The OK handler ignores sender and e, so passing Nothing is fine.
        btxOK_Click(Nothing, Nothing)
    End Sub

    Private Sub btxBack_Click(sender As Object, e As EventArgs) Handles btxBack.Click
        MainForm.CancelTouchScreenSettings()
    End Sub
#End Region

    Private Sub swbDisableTouch_ValueChanged(sender As Object, e As EventArgs) Handles sbDisableTouch.ValueChanged
        ' Turning the switch on disables the grbTouch group.
        grbTouch.Enabled = Not sbDisableTouch.Value
    End Sub
End Class
