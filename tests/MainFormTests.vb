Imports DevComponents.DotNetBar.Metro

Public Class MainFormTests

    <Fact>
    Public Sub StartUpEndsAtTheFirstFailingCheckWithoutShowingMainForm()
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsAppSettings.exe")
        Using run As Process = Process.Start(New ProcessStartInfo("mono", """" & program & """") With {.UseShellExecute = False})
            Try
                ' The Windows version check fails first here: one message, then the process ends.
                Dim search As Process = Process.Start(New ProcessStartInfo("timeout", "60 xdotool search --sync --name ""^WindowsAppSettings - """) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim window As String = search.StandardOutput.ReadLine()
                Assert.NotNull(window)
                Process.Start("xdotool", "windowfocus --sync " & window & " key Return").WaitForExit()
                Assert.True(run.WaitForExit(15000))
                Assert.Equal(0, run.ExitCode)
            Finally
                If Not run.HasExited Then run.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LaunchTilesReportAMissingProgramInAMessageBox()
        Dim form As MainForm = NewMainForm()
        For Each tile As MetroTileItem In {form.mtiPCSettings, form.mtiWindowsUtilities, form.mtiCleanWinStoreCache, form.mtiWinStoreAppUninstaller, form.mti1ClickCleaner}
            Assert.Contains("Cannot find", Answer(AddressOf tile.RaiseClick, DialogResult.OK).Single())
        Next
    End Sub

    <Fact>
    Public Sub TouchTileWithoutATouchScreenShowsTheToastAndNoPanel()
        Dim form As MainForm = NewMainForm()
        Dim before As Integer = form.Controls.Count
        form.mtiTouchSettings.RaiseClick()
        Assert.Null(Panel(Of UCTouchScreenSettings)(form))
        Assert.Equal(before + 1, form.Controls.Count)
        Assert.IsType(Of Label)(form.Controls(0))
    End Sub
End Class
