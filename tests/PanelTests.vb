Imports System.Text
Imports DevComponents.DotNetBar.Controls

''' <summary>
''' Drives the store-region, store-tweaks, touch and repair panels through their buttons and checks
''' what they write to the registry and to disk. The tweak object reads and writes the same registry
''' values as the panels, so tests set stored values through it before opening a panel and read the
''' results back through it after.
''' </summary>
Public Class PanelTests
    Private Const GeoKey As String = "Control Panel\International\Geo"
    Private ReadOnly tweak As New Module_Tweaks.MyCLSWindowsStoreTweak

    ''' <summary>
    ''' Returns Nothing when the Geo key or its Nation value is missing.
    ''' </summary>
    Private Shared Function Nation() As String
        Return CStr(Registry.CurrentUser.OpenSubKey(GeoKey)?.GetValue("Nation"))
    End Function

    Private Shared Function OpenRegionPanel() As UCWindowsStoreRegion
        ' With the key deleted, GetCurentGeoID falls back to the current region's GeoId.
        Registry.CurrentUser.DeleteSubKeyTree(GeoKey, False)
        Dim form As MainForm = NewMainForm()
        form.mtiWindowsStoreRegion.RaiseClick()
        Return Panel(Of UCWindowsStoreRegion)(form)
    End Function

    <Fact>
    Public Sub StoreRegionPanelListsAppliesConvertsLinksAndGoesBack()
        Dim region As UCWindowsStoreRegion = OpenRegionPanel()
        Dim form As Form = region.FindForm()
        ' The list holds one entry per GeoId found among the specific cultures, which comes to
        ' well over a hundred.
        Assert.True(region.ComboBox1.Items.Count > 100)
        Assert.Contains("United States", region.lblCurrentLocation.Text)

        ' Selecting by SelectedValue picks the row whose GeoId column is 200.
        region.ComboBox1.SelectedValue = 200
        region.btxApply.PerformClick()
        Assert.Equal("200", Nation())
        Assert.Contains("Romania", region.lblCurrentLocation.Text)

        ' ChangeToUS writes GeoId 244.
        region.btxConvertToUS.PerformClick()
        Assert.Equal("244", Nation())

        Dim link As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "United States.lnk")
        File.Delete(link)
        ' LinkLabel has no PerformClick, so its protected OnLinkClicked is invoked for the first
        ' link.
        CallPrivate(region.lilConvertToCurrentStore, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(region.lilConvertToCurrentStore.Links(0)))
        ' The link is written with the IsUnicode flag, and every field before the strings has an
        ' even length, so decoding the whole file as UTF-16 turns up the arguments text.
        Assert.Contains("setstore 244", Encoding.Unicode.GetString(File.ReadAllBytes(link)))

        region.btxBack.PerformClick()
        Assert.Null(Panel(Of UCWindowsStoreRegion)(form))
    End Sub

    <Fact>
    Public Sub StoreRegionPanelAppliesNoEmptySelection()
        Dim region As UCWindowsStoreRegion = OpenRegionPanel()
        ' With no row selected there is no GeoId to write, so Apply must not create the Nation
        ' value.
        region.ComboBox1.SelectedIndex = -1
        region.btxApply.PerformClick()
        Assert.Null(Nation())
    End Sub

    <Fact>
    Public Sub StoreTweaksPanelLoadsStoresAndDefaults()
        tweak.RemoveWindowsStore = False
        tweak.DisableAutoDownload = True
        tweak.EnableWindowsStoreOnWTG = True
        Dim form As MainForm = NewMainForm()
        form.mtiWinStoreTweaker.RaiseClick()
        Dim panel As UCTweakAppStore = Harness.Panel(Of UCTweakAppStore)(form)
        Assert.False(panel.sbRemoveWindowsStore.Value)
        Assert.True(panel.sbDisableAutoDownload.Value)
        Assert.True(panel.sbEnableWindowsStoreOnWTG.Value)

        ' While removal is on, the two store options keep their stored values.
        panel.sbRemoveWindowsStore.Value = True
        panel.sbDisableAutoDownload.Value = False
        ' OK raises one Yes/No dialog, which is answered No.
        Answer(AddressOf panel.btxOK.PerformClick, DialogResult.No)
        Assert.True(tweak.RemoveWindowsStore)
        Assert.True(tweak.DisableAutoDownload)
        Assert.False(panel.grbWinStore.Enabled)

        ' Restore raises two dialogs: Yes confirms the first, whose text is checked, and No
        ' answers the second; all three tweaks then read False.
        Dim shown As List(Of String) = Answer(AddressOf panel.btxRestore.PerformClick, DialogResult.Yes, DialogResult.No)
        Assert.Equal(ResourceStrings.StringTable.ReadPackedString(5109), shown(0))
        Assert.False(tweak.RemoveWindowsStore)
        Assert.False(tweak.DisableAutoDownload)
        Assert.False(tweak.EnableWindowsStoreOnWTG)

        panel.btxBack.PerformClick()
        Assert.Null(Harness.Panel(Of UCTweakAppStore)(form))
    End Sub

    ''' <summary>
    ''' The touch tile refuses to open this panel without a touch screen, so the panel is shown
    ''' directly.
    ''' </summary>
    Private Shared Function OpenTouchPanel() As UCTouchScreenSettings
        Dim form As MainForm = NewMainForm()
        Dim panel As New UCTouchScreenSettings
        form.ShowModalPanel(panel, eSlideSide.Left)
        Return panel
    End Function

    <Fact>
    Public Sub TouchPanelLoadsStoresAndDefaults()
        tweak.DisableTouch = False
        tweak.Friction = 20
        Dim panel As UCTouchScreenSettings = OpenTouchPanel()
        Assert.False(panel.sbDisableTouch.Value)
        Assert.Equal(20D, panel.nudFriction.Value)

        panel.nudFriction.Value = 40
        panel.btxOK.PerformClick()
        Assert.Equal(40, tweak.Friction)

        ' While touch is off, friction is not stored.
        panel.sbDisableTouch.Value = True
        panel.nudFriction.Value = 10
        panel.btxOK.PerformClick()
        Assert.True(tweak.DisableTouch)
        Assert.Equal(40, tweak.Friction)

        ' Restore clears the disable switch and sets friction back to its default of 32.
        panel.btxRestore.PerformClick()
        Assert.False(tweak.DisableTouch)
        Assert.Equal(32, tweak.Friction)
    End Sub

    <Fact>
    Public Sub TouchPanelIgnoresAStoredFrictionOutsideItsRange()
        ' The panel shows 0 for a stored value of 100 instead of failing.
        tweak.Friction = 100
        Dim panel As UCTouchScreenSettings = OpenTouchPanel()
        Assert.Equal(0D, panel.nudFriction.Value)
    End Sub

    <Fact>
    Public Sub RepairPanelRunsEachScriptAndGoesBack()
        ' This is the default instance that My.Forms creates, and the repair panel sits directly
        ' on it.
        Dim form As RepairToolsForm = Global.WindowsAppSettings.My.MyProject.Forms.RepairToolsForm
        form.Show()
        Dim repair As UCRepair = Panel(Of UCRepair)(form)
        ' Without the Windows app cmdlets each script fails here, and the failure names the script.
        Assert.Contains("repair_Re-register_Windows_Store", Answer(AddressOf repair.btxFixWinStore.PerformClick, DialogResult.OK).Single())
        Assert.Contains("repair_Re-register_Modern_Settings", Answer(AddressOf repair.btxFixSettings.PerformClick, DialogResult.OK).Single())
        Assert.Contains("repair_Reregister_Range_of_Windows_Apps", Answer(AddressOf repair.btnXFixAllApps.PerformClick, DialogResult.OK).Single())
        ' With this box checked, the all-apps button runs the reinstall script instead of the
        ' re-register one.
        repair.cbWindowsApps.Checked = True
        Assert.Contains("repair_Reinstall_Windows_Apps", Answer(AddressOf repair.btnXFixAllApps.PerformClick, DialogResult.OK).Single())

        ' Back removes the panel from the form.
        repair.btxBack.PerformClick()
        Assert.Null(Panel(Of UCRepair)(form))
    End Sub
End Class
