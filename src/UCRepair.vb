''' <summary>
''' Presents three repair actions as a user control. Each action button builds a one-entry list
''' naming a script and passes it, together with this control, to StartScript. Loading applies the
''' shared font size, then the localized texts, then greys the description labels. The back button
''' hands control to RepairToolsForm.CancelRepair.
''' </summary>
Public Class UCRepair

    Private Sub UCRepair_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Update All Controls Font Size 
        W10MPCL.FormSetting.SetFormAllControlsFontSize(Me)

        Me.UpdateLanguage()

        ' The labels are greyed after the language update, so localized texts are also shown grey.
        lblFixWinStore.ForeColor = Color.DimGray
        lblFixSettings.ForeColor = Color.DimGray
        lblFixWinApps.ForeColor = Color.DimGray

    End Sub

    Private Sub UpdateLanguage()
        ' Texts are replaced only when a language other than English is set;
        ' otherwise the designer texts stay.
        If W10MPCL.MultiLanguage.CurrentLanguage <> W10MPCL.MultiLanguage.LanguageType.English.ToString() Then

            ' Each number selects a text entry; the three fix buttons share entry 1305, so they
            ' get the same caption.
            W10MPCL.MultiLanguage.ComponentUpdateLangText(gbRegStore, 1565)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblFixWinStore, 1566)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(gbFixSettings, 1567)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblFixSettings, 1568)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(gbRegWinApp, 1569)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(lblFixWinApps, 1570)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxBack, 1558)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxFixWinStore, 1305)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btxFixSettings, 1305)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btnXFixAllApps, 1305)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(cbWindowsApps, 2520)

        End If
    End Sub

    Private Sub btxFixWinStore_Click(sender As Object, e As EventArgs) Handles btxFixWinStore.Click
        ' StartScript takes a list, though each handler here passes exactly one script name.
        Dim psList As New ArrayList
        psList.Add("repair_Re-register_Windows_Store")
        W10MPCL.ExcutePowershellScript.StartScript(Me, psList)
    End Sub

    Private Sub btxFixSettings_Click(sender As Object, e As EventArgs) Handles btxFixSettings.Click
        Dim psList As New ArrayList
        psList.Add("repair_Re-register_Modern_Settings")
        W10MPCL.ExcutePowershellScript.StartScript(Me, psList)
    End Sub

    Private Sub btnXFixAllApps_Click(sender As Object, e As EventArgs) Handles btnXFixAllApps.Click
        Dim psList As New ArrayList

        ' The checkbox chooses between two alternative scripts, and a single click adds only one
        ' of them to the list.
        If cbWindowsApps.Checked = False Then
            psList.Add("repair_Reregister_Range_of_Windows_Apps")
        Else
            psList.Add("repair_Reinstall_Windows_Apps")
        End If
        W10MPCL.ExcutePowershellScript.StartScript(Me, psList)

    End Sub


    Private Sub btxBack_Click(sender As Object, e As EventArgs) Handles btxBack.Click
        RepairToolsForm.CancelRepair()
    End Sub

End Class
