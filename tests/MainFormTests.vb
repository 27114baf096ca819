Imports DevComponents.DotNetBar.Metro

''' <summary>
''' Runs the real program under Mono to check that start-up stops at its first failing check, and
''' builds MainForm directly to check the launch tiles and the touch tile. The start-up test reaches
''' the licence check by writing a Windows version number into the registry, and deletes that key
''' afterwards.
''' </summary>
Public Class MainFormTests

    ''' <summary>Starts the program as the README does, answers the one message it shows, and checks that it then ends.</summary>
    Private Shared Sub StartAndAnswerOneMessage()
        ' Runs the built program from the test output folder under mono, as a separate process.
        Dim program As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsAppSettings.exe")
        Using run As Process = Process.Start(New ProcessStartInfo("mono", """" & program & """") With {.UseShellExecute = False})
            Try
                ' xdotool's search with --sync waits for a window whose title starts with
                ' "WindowsAppSettings - "; timeout ends that wait after 60 seconds.
                Dim search As Process = Process.Start(New ProcessStartInfo("timeout", "60 xdotool search --sync --name ""^WindowsAppSettings - """) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                ' ReadLine returns Nothing when the search ends without printing a window id, so
                ' the assertion fails if no window appeared.
                Dim window As String = search.StandardOutput.ReadLine()
                Assert.NotNull(window)
                ' Pressing Return closes the message, which should let the program end by itself
                ' within 15 seconds with exit code 0.
                Process.Start("xdotool", "windowfocus --sync " & window & " key Return").WaitForExit()
                Assert.True(run.WaitForExit(15000))
                Assert.Equal(0, run.ExitCode)
            Finally
                ' A failed assertion would otherwise leave the program running and holding its
                ' window for the next start.
                If Not run.HasExited Then run.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StartUpEndsAtTheFirstFailingCheckWithoutShowingMainForm()
        ' Here the Windows version check fails first.
        StartAndAnswerOneMessage()
        ' On Windows 10 the licence check, which always refuses, ends it.
        Dim versionKey As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"
        ' WindowsVersionOK passes once this DWORD is 10 or more, so the next start gets past the
        ' version check.
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(versionKey)
            key.SetValue("CurrentMajorVersionNumber", 10, RegistryValueKind.DWord)
        End Using
        Try
            StartAndAnswerOneMessage()
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(versionKey)
        End Try
    End Sub

    <Fact>
    Public Sub LaunchTilesReportAMissingProgramInAMessageBox()
        Dim form As MainForm = NewMainForm()
        ' Each of these five tiles launches an outside program; here each should show exactly one
        ' message naming what it cannot find.
        For Each tile As MetroTileItem In {form.mtiPCSettings, form.mtiWindowsUtilities, form.mtiCleanWinStoreCache, form.mtiWinStoreAppUninstaller, form.mti1ClickCleaner}
            Assert.Contains("Cannot find", Answer(AddressOf tile.RaiseClick, DialogResult.OK).Single())
        Next
    End Sub

    <Fact>
    Public Sub TouchTileWithoutATouchScreenShowsTheToastAndNoPanel()
        Dim form As MainForm = NewMainForm()
        ' DetectTouchScreen finds no device with the direct-touch property, so the click adds a
        ' single Label toast at index 0 and opens no panel.
        Dim before As Integer = form.Controls.Count
        form.mtiTouchSettings.RaiseClick()
        Assert.Null(Panel(Of UCTouchScreenSettings)(form))
        Assert.Equal(before + 1, form.Controls.Count)
        Assert.IsType(Of Label)(form.Controls(0))
    End Sub
End Class
