' User control for three Windows Store tweaks, with their state held in a MyCLSWindowsStoreTweak
' object. On load it localizes the text, sets the font size and copies the object's current values
' into the switches. OK writes the switches back to the object and then asks to restart Explorer.
' Restore asks for confirmation, passes the control to SetCheckbox.TurnoffAllSwitchButton, then
' reuses the OK handler.
Imports W10MPCL

Public Class UCTweakAppStore

    Dim objMyCLSWindowsStore As New MyCLSWindowsStoreTweak
    ''' <summary>
    ''' Confirmation text for the restore button; MultiLanguage passes it to StringUpdateLangText
    ''' when the language is not English.
    ''' </summary>
    Dim strConfirmRestore As String = ResourceStrings.StringTable.ReadPackedString(5109)

    Private Sub UserControlTweak_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MultiLanguage()
        SetControlProperty()

        AddHandler BalloonTip1.BalloonDisplaying, New EventHandler(AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying)

        With objMyCLSWindowsStore
            sbRemoveWindowsStore.Value = .RemoveWindowsStore
            sbDisableAutoDownload.Value = .DisableAutoDownload
            sbEnableWindowsStoreOnWTG.Value = .EnableWindowsStoreOnWTG
        End With
    End Sub

    Private Sub MultiLanguage()
        ' English text needs no update, so every localization call is skipped for it.
        If Not W10MPCL.MultiLanguage.CurrentLanguage = W10MPCL.MultiLanguage.LanguageType.English.ToString Then

            W10MPCL.MultiLanguage.SwitchButtonUpdateLangText(sbRemoveWindowsStore)
            W10MPCL.MultiLanguage.SwitchButtonUpdateLangText(sbDisableAutoDownload)
            W10MPCL.MultiLanguage.SwitchButtonUpdateLangText(sbEnableWindowsStoreOnWTG)

            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblRemoveWindowsStore, 1574)
            W10MPCL.MultiLanguage.ComponentUpdateLangTextBallooTipText(lblDisableAutoDownload, BalloonTip1, 1575, 1576)
            W10MPCL.MultiLanguage.ComponentUpdateLangTextBallooTipText(lblEnableStoreOnWTG, BalloonTip1, 1577, 1578)

            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxBack, 1558)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxRestore, 116) 'DEFAULT
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxOK, 53)

            W10MPCL.MultiLanguage.StringUpdateLangText(strConfirmRestore, 992)

        End If
    End Sub

    Private Sub SetControlProperty()
        FormSetting.SetFormAllControlsFontSize(Me)
    End Sub

    Private Sub swbRemoveWindowsStore_ValueChanged(sender As Object, e As EventArgs) Handles sbRemoveWindowsStore.ValueChanged
        ' Removing the store greys out the group of dependent options, because OK does not write
        ' them while removal is on.
        grbWinStore.Enabled = Not sbRemoveWindowsStore.Value
    End Sub

    Private Sub btxOK_Click(sender As Object, e As EventArgs) Handles btxOK.Click
        With objMyCLSWindowsStore
            .RemoveWindowsStore = sbRemoveWindowsStore.Value
            ' When removal is on, the two dependent settings keep whatever values they already
            ' had.
            If sbRemoveWindowsStore.Value = False Then
                .DisableAutoDownload = sbDisableAutoDownload.Value
                .EnableWindowsStoreOnWTG = sbEnableWindowsStoreOnWTG.Value
            End If
        End With

        RefreshSettings.AskToRestartExplorer()
    End Sub

    Private Sub btxRestore_Click(sender As Object, e As EventArgs) Handles btxRestore.Click
        If MessageBox.Show(strConfirmRestore, appTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            SetCheckbox.TurnoffAllSwitchButton(Me, False)
            ' Nothing is passed for sender and e because the OK handler never reads them.
            btxOK_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btxBack_Click(sender As Object, e As EventArgs) Handles btxBack.Click
        My.Forms.MainForm.CancelTweakI()
    End Sub

End Class
