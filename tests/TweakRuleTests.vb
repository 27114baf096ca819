''' <summary>
''' Checks the registry rules behind the store and touch tweaks. Key and value names come from the
''' packed string table, so the tests use the same names the tweak class uses.
''' </summary>
Public Class TweakRuleTests
    Private ReadOnly tweak As New Module_Tweaks.MyCLSWindowsStoreTweak
    Private Shared ReadOnly StoreKey As String = ResourceStrings.StringTable.ReadPackedString(8076)
    Private Shared ReadOnly AutoDownload As String = ResourceStrings.StringTable.ReadPackedString(8185)

    <Fact>
    Public Sub OnlyAStoredTwoReadsAsAutoDownloadDisabledAndTurningItOffDeletesTheValue()
        ' A stored 1 does not count as disabled; only 2 does.
        Registry.LocalMachine.CreateSubKey(StoreKey).SetValue(AutoDownload, 1, RegistryValueKind.DWord)
        Assert.False(tweak.DisableAutoDownload)
        tweak.DisableAutoDownload = True
        Assert.Equal(2, Registry.LocalMachine.OpenSubKey(StoreKey).GetValue(AutoDownload))
        Assert.True(tweak.DisableAutoDownload)
        ' Turning the tweak off deletes the value instead of writing another number.
        tweak.DisableAutoDownload = False
        Assert.Null(Registry.LocalMachine.OpenSubKey(StoreKey).GetValue(AutoDownload))
    End Sub

    <Fact>
    Public Sub RemovalAndWindowsToGoShareAKeyButNotAValue()
        ' Both settings live under one key in different values, so changing one leaves the other
        ' as it was.
        tweak.RemoveWindowsStore = True
        tweak.EnableWindowsStoreOnWTG = False
        Assert.True(tweak.RemoveWindowsStore)
        Assert.False(tweak.EnableWindowsStoreOnWTG)
        tweak.EnableWindowsStoreOnWTG = True
        tweak.RemoveWindowsStore = False
        Assert.True(tweak.EnableWindowsStoreOnWTG)
    End Sub

    <Fact>
    Public Sub FrictionReads32WhenUnset()
        ' With the friction value deleted, the property reads 32.
        Registry.CurrentUser.CreateSubKey(ResourceStrings.StringTable.ReadPackedString(8505)).DeleteValue(ResourceStrings.StringTable.ReadPackedString(8583), False)
        Assert.Equal(32, tweak.Friction)
    End Sub

    <Fact>
    Public Sub StoreInstallLocationIsWrittenOnlyThroughThePermissionChange()
        ' Without this key the install location cannot be written and reads empty; once the key
        ' exists, the same assignment is stored.
        Dim permissionKey As String = ResourceStrings.StringTable.ReadPackedString(8373)
        Registry.LocalMachine.DeleteSubKeyTree(permissionKey, False)
        tweak.WinStoreInstallLocation = "D:\Apps"
        Assert.Equal("", tweak.WinStoreInstallLocation)

        Registry.LocalMachine.CreateSubKey(permissionKey).Close()
        tweak.WinStoreInstallLocation = "D:\Apps"
        Assert.Equal("D:\Apps", tweak.WinStoreInstallLocation)
    End Sub
End Class
