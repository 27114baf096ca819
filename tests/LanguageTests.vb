''' <summary>
''' Checks that a language stored in the program's settings key reaches the application title, a
''' MainForm tile, a tile frame and the store-tweaks panel's labels, switch text and confirmation
''' prompt, then puts the setting and the title back.
''' </summary>
Public Class LanguageTests
    <Fact>
    Public Sub TheChosenLanguageShowsOnMainFormAndAPanel()
        Dim title As String = W10MPCL.appTitle
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(ConfigKey)
            key.SetValue("Language", "ChineseTraditional")
        End Using
        Try
            Dim form As MainForm = NewMainForm()
            ' NewMainForm skips MainForm's constructor, so the language has to be applied by
            ' calling MultiLanguage directly.
            CallPrivate(form, "MultiLanguage")
            Assert.Equal("Windows 應用程式設定", W10MPCL.appTitle.Split("-"c)(1).Trim())
            Assert.Equal("電腦設定", form.mtiPCSettings.Text)
            Assert.Equal("Windows商店應用程式安裝路徑區域", form.mtiWindowsStoreRegion.Frames(0).Text)

            form.mtiWinStoreTweaker.RaiseClick()
            Dim panel As UCTweakAppStore = Harness.Panel(Of UCTweakAppStore)(form)
            Assert.Equal("移除Windows商店", panel.lblRemoveWindowsStore.Text)
            Assert.Equal("開", panel.sbRemoveWindowsStore.OnText)
            ' The restore button raises one Yes/No prompt; answering No keeps the stored tweaks
            ' unchanged.
            Assert.Equal("是否還原Windows商店的預設設定？", Answer(AddressOf panel.btxRestore.PerformClick, DialogResult.No).Single())
        Finally
            ' MultiLanguage rewrites the shared appTitle, so it is restored here along with the
            ' setting, or later tests would see the translated title.
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(ConfigKey)
                key.DeleteValue("Language")
            End Using
            W10MPCL.appTitle = title
        End Try
    End Sub
End Class
