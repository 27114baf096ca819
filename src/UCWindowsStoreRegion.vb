' A user control that shows the current store location, lists the selectable locations in a combo
' box and lets the user switch to a chosen location, switch to US, make a desktop shortcut or open
' the Store. Load translates the texts first, then sets up owner drawing, then runs the refresh
' handler. The refresh handler creates objGLI, fills the combo and the labels. The other handlers
' depend on that objGLI and call refresh again after a successful change.
Imports W10MPCL
Imports DevComponents.DotNetBar

Public Class UCWindowsStoreRegion
    ''' <summary>
    ''' Replaced on every refresh, so it always matches the list currently shown in ComboBox1.
    ''' </summary>
    Dim objGLI As GeoLocationInfo
    ''' <summary>
    ''' Cached location name used in both labels and as the shortcut file name.
    ''' </summary>
    Dim CurrentGeoLocation As String

    ''' <summary>
    ''' English defaults; MultiLanguage overwrites these when the current language is not English.
    ''' </summary>
    Dim strHighlightedLocation As String = "Romania"
    Dim strCurrentLocation As String = "Current loaction:"
    Dim strConvertToCurrentStore As String = "Covert to current store location:"
    Dim strShortcutCreated As String = "Create shortcut success so that you double click to restart explorer."
    Dim strSwitchLocation As String = "Switch store location:"
    Dim strRestartAdvice As String = "Shell advise you to restart computer to take effect."

    Private Sub UserControlWindowsStoreRegion_Load(sender As Object, e As EventArgs) Handles Me.Load
        MultiLanguage()
        SetControlProperty()
        lblWindowStoreRegion.ForeColor = Color.DimGray
        lblCurrentLocation.ForeColor = Color.Red

        ' Owner drawing lets ComboBox_DrawItem highlight one entry; the item height scales with
        ' the display, e.g. a factor of 2 gives 42.
        ComboBox1.DrawMode = DrawMode.OwnerDrawFixed
        ComboBox1.ItemHeight = FormSetting.GetScalingFactor() * 21
        AddHandler ComboBox1.DrawItem, AddressOf ComboBox_DrawItem

        ' Called directly so objGLI exists and the list is filled before any button can use it.
        Call btxRefresh_Click(Nothing, Nothing)

    End Sub

    Private Sub MultiLanguage()
        ' English keeps the default control texts and strings.
        If W10MPCL.MultiLanguage.CurrentLanguage = W10MPCL.MultiLanguage.LanguageType.English.ToString() Then
            Exit Sub
        End If
        W10MPCL.MultiLanguage.ComponentUpdateLangText(lblWindowStoreRegion, 1580)
        W10MPCL.MultiLanguage.ComponentUpdateLangText(lblSwitchTo, 1583)
        W10MPCL.MultiLanguage.ComponentUpdateLangText(btxBack, 1558)
        W10MPCL.MultiLanguage.ComponentUpdateLangText(btxRefresh, 86)
        W10MPCL.MultiLanguage.ComponentUpdateLangText(btxOpenWindowsStore, 792)
        W10MPCL.MultiLanguage.ComponentUpdateLangText(btxConvertToUS, 1584)
        W10MPCL.MultiLanguage.ComponentUpdateLangText(btxApply, 471)


        W10MPCL.MultiLanguage.StringUpdateLangText(strHighlightedLocation, 1553)
        W10MPCL.MultiLanguage.StringUpdateLangText(strCurrentLocation, 1581)
        W10MPCL.MultiLanguage.StringUpdateLangText(strConvertToCurrentStore, 1582)
        W10MPCL.MultiLanguage.StringUpdateLangText(strShortcutCreated, 947)
        W10MPCL.MultiLanguage.StringUpdateLangText(strSwitchLocation, 1585)
        W10MPCL.MultiLanguage.StringUpdateLangText(strRestartAdvice, 1586)

    End Sub


    Private Sub SetControlProperty()
        FormSetting.SetFormAllControlsFontSize(Me)
    End Sub

    Private Sub ComboBox_DrawItem(sender As Object, e As DrawItemEventArgs)
        ' Index is -1 when there is no item to draw, e.g. with an empty list.
        If e.Index = -1 Then Exit Sub

        Dim senderBox As ComboBox = DirectCast(sender, ComboBox)
        ' Items are DataRowView rows, so the shown text is read from the DisplayMember column of
        ' the bound row.
        Dim txt As String = Convert.ToString(CType(senderBox.Items(e.Index), DataRowView)(senderBox.DisplayMember))
        ' Draw the background of the item.
        e.DrawBackground()

        Dim obj As SolidBrush

        ' strHighlightedLocation is translated in MultiLanguage before this handler is attached,
        ' so the match uses the localized name.
        If txt.Contains(strHighlightedLocation) Then
            obj = New SolidBrush(Color.Red)
            Dim newFont As Font = New Font(e.Font, FontStyle.Bold)
            e.Graphics.DrawString(txt, newFont, obj, e.Bounds, StringFormat.GenericDefault)
            newFont.Dispose()
        Else
            obj = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(txt, e.Font, obj, e.Bounds, StringFormat.GenericDefault)
        End If
        ' Disposed after either branch, since both create a new brush.
        obj.Dispose()

        ' Draw the focus rectangle if the item has the focus.
        e.DrawFocusRectangle()

    End Sub

    Private Sub btxBack_Click(sender As Object, e As EventArgs) Handles btxBack.Click
        MainForm.CancelWindowsStoreRegion()
    End Sub

    Private Sub btxRefresh_Click(sender As Object, e As EventArgs) Handles btxRefresh.Click
        ' The data source is unbound first because Items cannot be changed while a data source is
        ' set.
        ComboBox1.DataSource = Nothing
        ComboBox1.Items.Clear()

        ' Handing the combo box to GeoLocationInfo lets GetAllGeoLocations fill it.
        objGLI = New GeoLocationInfo(ComboBox1)
        objGLI.GetAllGeoLocations()

        CurrentGeoLocation = objGLI.GetCurentGeoLocation()
        lblCurrentLocation.Text = strCurrentLocation & vbTab & CurrentGeoLocation

        lilConvertToCurrentStore.Text = strConvertToCurrentStore & " " & CurrentGeoLocation
    End Sub
    Private Sub lilConvertToCurrentStore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lilConvertToCurrentStore.LinkClicked
        ' Uses the location that is active now, not the one selected in the combo box.
        Dim newID As Integer = objGLI.GetCurentGeoID()

        Dim shortcutPath As String = Trim(Environment.GetFolderPath(Environment.SpecialFolder.Desktop)) & "\" & CurrentGeoLocation & ".lnk"
        Dim targetPath As String = Trim(Application.StartupPath) & "\Tools\SetWindowsStoreRegion.exe"

        ' Arguments become the lowercased action name plus the ID, e.g. "setstore 244"; the toast
        ' appears only when creation succeeds.
        If W10MPCL.Shortcut.CreateShortcut(shortcutPath, targetPath, PublicEnum.EnumActionType.SetStore.ToString().ToLower() & " " & newID, "", 0, "", "", Keys.None, ProcessWindowStyle.Normal, False) Then
            ShowHelpTip.ToastNotification(Me, strShortcutCreated, 5000, eToastPosition.MiddleCenter)
        End If
    End Sub

    Private Sub btxOpenWindowsStore_Click(sender As Object, e As EventArgs) Handles btxOpenWindowsStore.Click
        Dim proc As New Process
        proc.StartInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.Windows) & "\explorer.exe"
        ' Explorer opens the Store app through its shell apps-folder path.
        proc.StartInfo.Arguments = "shell:appsFolder\Microsoft.WindowsStore_8wekyb3d8bbwe!App"

        proc.Start()
        ' Disposing releases only the Process object; the started explorer keeps running.
        proc.Dispose()
    End Sub

    Private Sub btxConvertToUS_Click(sender As Object, e As EventArgs) Handles btxConvertToUS.Click
        ' On success, refresh reloads the labels so they show the new location.
        If objGLI.ChangeToUS() = True Then
            Call btxRefresh_Click(Nothing, Nothing)
            ShowHelpTip.ToastNotification(Me, strSwitchLocation & " " & strRestartAdvice, 5000, eToastPosition.MiddleCenter)
        End If
    End Sub

    Private Sub btxApply_Click(sender As Object, e As EventArgs) Handles btxApply.Click
        ' Read before any refresh, because refreshing clears the combo box.
        Dim selectedGeoLocation As String = ComboBox1.Text
        ' An empty selection converts to 0.
        Dim newGeoID As Integer = Convert.ToInt32(ComboBox1.SelectedValue)
        Dim succeed As Boolean = False

        ' IDs of 1 or less are never sent, leaving succeed False so nothing refreshes or shows.
        If newGeoID > 1 Then
            succeed = objGLI.SetLocation(newGeoID)
        End If

        If succeed = True Then
            Call btxRefresh_Click(Nothing, Nothing)
            ShowHelpTip.ToastNotification(Me, strSwitchLocation & " " & selectedGeoLocation, 5000, eToastPosition.MiddleCenter)
        End If
    End Sub

End Class
