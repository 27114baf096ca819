' Stands in for the W10MPCL library's helpers around the Windows shell and system. Mono's file system,
' registry and Process.Start stand in for Windows; the Windows session, Explorer, the touch device and
' the licence server are hosts that are not here.
Imports System.Globalization
Imports System.Text

Namespace W10MPCL
    Public Module FileOperate
        ''' <summary>Copies the file into the folder, overwriting; 0 on success, else the error's code.</summary>
        Public Function ShellCopy(sourceFile As String, destFolder As String, showProgress As Boolean, noConfirmation As Boolean) As Integer
            Try
                Directory.CreateDirectory(destFolder)
                File.Copy(sourceFile, Path.Combine(destFolder, Path.GetFileName(sourceFile)), True)
                Return 0
            Catch ex As Exception
                Return ex.HResult
            End Try
        End Function
    End Module

    ''' <summary>The Windows session is a host: the request is written to standard output and nothing ends.</summary>
    Public Module Shutdown
        Public Enum RestartOptions
            LogOff
        End Enum

        Public Sub ExitWindows(how As RestartOptions, force As Boolean)
            Console.WriteLine("ExitWindows: " & how.ToString() & If(force, ", forced", ""))
        End Sub
    End Module

    Public Module RefreshSettings
        ''' <summary>Asks whether to restart Explorer so that the changes show, and starts it on Yes.</summary>
        Public Sub AskToRestartExplorer()
            If MessageBox.Show("Restart Explorer now so that the changes show?", appTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    Process.Start("explorer")
                Catch ex As Exception
                    MessageBox.Show(ex.Message, appTitle)
                End Try
            End If
        End Sub
    End Module

    ''' <summary>Writes a Windows shell link (.lnk) file in the Shell Link binary format.</summary>
    Public Module Shortcut
        Public Function CreateShortcut(linkPath As String, targetPath As String, arguments As String, workingDir As String, iconIndex As Integer, iconPath As String, description As String, hotKey As Keys, windowStyle As ProcessWindowStyle, runAsAdmin As Boolean) As Boolean
            Dim strings() As String = {description, targetPath, workingDir, arguments, iconPath}
            Dim flags As Integer = &H80 Or If(runAsAdmin, &H2000, 0)  ' IsUnicode, RunAsUser
            For i As Integer = 0 To 4
                If strings(i) <> "" Then flags = flags Or (&H4 << i)   ' HasName, HasRelativePath, HasWorkingDir, HasArguments, HasIconLocation
            Next
            Dim modifiers As Integer = If(hotKey.HasFlag(Keys.Shift), 1, 0) Or If(hotKey.HasFlag(Keys.Control), 2, 0) Or If(hotKey.HasFlag(Keys.Alt), 4, 0)
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(linkPath))
                Using writer As New BinaryWriter(File.Create(linkPath))
                    writer.Write(&H4C)
                    writer.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
                    writer.Write(flags)
                    writer.Write(0)                                 ' file attributes
                    writer.Write(New Byte(23) {})                   ' creation, access and write times
                    writer.Write(0)                                 ' file size
                    writer.Write(iconIndex)
                    writer.Write(If(windowStyle = ProcessWindowStyle.Maximized, 3, If(windowStyle = ProcessWindowStyle.Minimized, 7, 1)))
                    writer.Write(CShort((hotKey And Keys.KeyCode) Or (modifiers << 8)))
                    writer.Write(New Byte(9) {})                    ' reserved
                    For Each text As String In strings
                        If text = "" Then Continue For
                        writer.Write(CShort(text.Length))
                        writer.Write(Encoding.Unicode.GetBytes(text))
                    Next
                    writer.Write(0)                                 ' terminal block
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Module

    Public Module PublicEnum
        Public Enum EnumActionType
            SetStore
        End Enum
    End Module

    ''' <summary>The user's location, kept as Windows keeps it: the decimal GeoId in HKEY_CURRENT_USER\Control Panel\International\Geo, value Nation.</summary>
    Public Class GeoLocationInfo
        Private Const GeoKey As String = "Control Panel\International\Geo"
        Private ReadOnly comboBox As ComboBox

        Public Sub New(comboBox As ComboBox)
            Me.comboBox = comboBox
        End Sub

        ''' <summary>Every location .NET knows, one per GeoId, by name.</summary>
        Private Shared ReadOnly Locations As SortedDictionary(Of String, Integer) = FindLocations()

        Private Shared Function FindLocations() As SortedDictionary(Of String, Integer)
            Dim byName As New SortedDictionary(Of String, Integer)
            For Each culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
                Dim region As New RegionInfo(culture.Name)
                If Not byName.ContainsValue(region.GeoId) Then byName(region.EnglishName) = region.GeoId
            Next
            Return byName
        End Function

        Public Sub GetAllGeoLocations()
            Dim table As New DataTable
            table.Columns.Add("Name", GetType(String))
            table.Columns.Add("GeoId", GetType(Integer))
            For Each location As KeyValuePair(Of String, Integer) In Locations
                table.Rows.Add(location.Key, location.Value)
            Next
            comboBox.DisplayMember = "Name"
            comboBox.ValueMember = "GeoId"
            comboBox.DataSource = table
        End Sub

        Public Function GetCurentGeoID() As Integer
            Return CInt(OperateRegistry.REG_SZ_GetValue(Registry.CurrentUser, GeoKey, "Nation", RegionInfo.CurrentRegion.GeoId.ToString()))
        End Function

        Public Function GetCurentGeoLocation() As String
            Dim id As Integer = GetCurentGeoID()
            Return Locations.FirstOrDefault(Function(location) location.Value = id).Key
        End Function

        Public Function SetLocation(id As Integer) As Boolean
            If Not Locations.ContainsValue(id) Then Return False
            OperateRegistry.REG_SZ_SetValue(Registry.CurrentUser, GeoKey, "Nation", id.ToString(), False)
            Return True
        End Function

        Public Function ChangeToUS() As Boolean
            Return SetLocation(244)
        End Function
    End Class

    ''' <summary>The monitor found by hardware detection; nothing in the program reads a member of it.</summary>
    Public Class EdidMonitor
    End Class

    Public Module DetectHardwares
        ''' <summary>The touch device is a host: the input devices that the kernel reports as direct-touch screens.</summary>
        Public ReadOnly Property DetectTouchScreen As List(Of String)
            Get
                Dim screens As New List(Of String)
                If Not File.Exists("/proc/bus/input/devices") Then Return screens
                For Each device As String In File.ReadAllText("/proc/bus/input/devices").Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim lines() As String = device.Split(CChar(vbLf))
                    Dim prop As String = lines.FirstOrDefault(Function(line) line.StartsWith("P: PROP="))
                    If prop IsNot Nothing AndAlso (Convert.ToInt64(prop.Substring(8), 16) And 2) <> 0 Then
                        screens.Add(lines.First(Function(line) line.StartsWith("N: Name=")).Substring(8))
                    End If
                Next
                Return screens
            End Get
        End Property
    End Module

    Public Module DetectWindowsVersion
        ''' <summary>True on Windows 10 or later, as the registry keeps the version; else tells the user.</summary>
        Public Function WindowsVersionOK() As Boolean
            If OperateRegistry.REG_DWORD_GetValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentMajorVersionNumber", 0) >= 10 Then Return True
            MessageBox.Show("This program needs Windows 10 or later.", appTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End Function
    End Module

    Public Module InstanceRunning
        ''' <summary>Under Mono every program's process bears Mono's name, so the program is looked for in the command lines of Mono's processes.</summary>
        Public Function InstanceRunning() As Boolean
            Dim program As String = Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location)
            Dim own As Integer = Process.GetCurrentProcess().Id
            For Each other As Process In Process.GetProcesses()
                If other.Id = own OrElse Not other.ProcessName.StartsWith("mono") Then Continue For
                Try
                    If File.ReadAllText("/proc/" & other.Id & "/cmdline").Split(ChrW(0)).Any(Function(argument) Path.GetFileName(argument) = program) Then Return True
                Catch ex As Exception
                    ' The process ended, or its command line cannot be read.
                End Try
            Next
            Return False
        End Function
    End Module

    ''' <summary>The licence check. No registration can be made or entered here: it always refuses.</summary>
    Public Module RegisterPWDOK
        Public Function RegisteredAndPasswordOK(owner As IWin32Window) As Boolean
            MessageBox.Show(owner, "This copy is not registered.", appTitle, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End Function
    End Module

    ''' <summary>Runs the repair scripts shipped beside the program with PowerShell (pwsh).</summary>
    Public Module ExcutePowershellScript
        Public Sub StartScript(owner As Control, scriptNames As ArrayList)
            FormSetting.WaitCursor(True, owner, Nothing)
            For Each name As String In scriptNames
                Try
                    Dim script As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Scripts", name & ".ps1")
                    Dim start As New ProcessStartInfo("pwsh", "-NoProfile -NonInteractive -File """ & script & """") With {.UseShellExecute = False, .RedirectStandardError = True}
                    start.EnvironmentVariables("NO_COLOR") = "1"
                    Using run As Process = Process.Start(start)
                        Dim errors As String = run.StandardError.ReadToEnd()
                        run.WaitForExit()
                        If run.ExitCode <> 0 Then MessageBox.Show(name & ": " & errors, appTitle)
                    End Using
                Catch ex As Exception
                    MessageBox.Show(name & ": " & ex.Message, appTitle)
                End Try
            Next
            FormSetting.WaitCursor(False, owner, Nothing)
        End Sub
    End Module
End Namespace
