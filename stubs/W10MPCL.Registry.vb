' Stands in for the W10MPCL library's registry helpers. Mono's registry stands in for the Windows one.
Imports System.Text

Namespace W10MPCL
    Public Module SoftwareInfo
        ''' <summary>The HKEY_CURRENT_USER subkey where this program keeps its own settings.</summary>
        Public Const SubProgramRegistryConfigKey As String = "Software\WindowsAppSettings"

        ''' <summary>The program's title; it starts as the entry assembly's title (this library's under a host with none).</summary>
        Public appTitle As String = DirectCast(Attribute.GetCustomAttribute(If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly()), GetType(Reflection.AssemblyTitleAttribute)), Reflection.AssemblyTitleAttribute)?.Title

        ''' <summary>Opens a key named with its hive; a name without a known hive is taken from HKEY_LOCAL_MACHINE.</summary>
        Friend Function OpenFullKey(fullKeyPath As String, writable As Boolean, Optional create As Boolean = False) As RegistryKey
            Dim parts() As String = fullKeyPath.Split("\"c)
            Dim root As RegistryKey = Registry.LocalMachine
            Select Case parts(0).ToUpperInvariant()
                Case "HKEY_CURRENT_USER" : root = Registry.CurrentUser
                Case "HKEY_CLASSES_ROOT" : root = Registry.ClassesRoot
                Case "HKEY_USERS" : root = Registry.Users
                Case "HKEY_LOCAL_MACHINE"
                Case Else : Return If(create, root.CreateSubKey(fullKeyPath), root.OpenSubKey(fullKeyPath, writable))
            End Select
            Dim subPath As String = String.Join("\", parts, 1, parts.Length - 1)
            Return If(create, root.CreateSubKey(subPath), root.OpenSubKey(subPath, writable))
        End Function
    End Module

    Public Module OperateRegistry
        Public Function REG_DWORD_GetValue(root As RegistryKey, key As String, name As String, defaultValue As Integer) As Integer
            Using subKey As RegistryKey = root.OpenSubKey(key)
                Dim value As Object = subKey?.GetValue(name)
                Return If(value Is Nothing, defaultValue, CInt(value))
            End Using
        End Function

        ''' <summary>Writes the DWORD, or deletes the value when it equals notSet, the getter's default for "missing".</summary>
        Public Sub REG_DWORD_SetValue(root As RegistryKey, key As String, name As String, value As Integer, notSet As Integer)
            If value = notSet Then
                REG_DeleteValue(root, key, name)
                Return
            End If
            Using subKey As RegistryKey = root.CreateSubKey(key)
                subKey.SetValue(name, value, RegistryValueKind.DWord)
            End Using
        End Sub

        ''' <summary>Reads a Boolean stored as 1/0, or as 0/1 when inverted.</summary>
        Public Function REG_DWORD_Boolean_GetValue(root As RegistryKey, key As String, name As String, defaultValue As Boolean, inverted As Boolean) As Boolean
            Using subKey As RegistryKey = root.OpenSubKey(key)
                Dim value As Object = subKey?.GetValue(name)
                If value Is Nothing Then Return defaultValue
                Return (CInt(value) <> 0) Xor inverted
            End Using
        End Function

        Public Sub REG_DWORD_Boolean_SetValue(root As RegistryKey, key As String, name As String, value As Boolean, deleteWhenFalse As Boolean, inverted As Boolean)
            If Not value AndAlso deleteWhenFalse Then
                REG_DeleteValue(root, key, name)
            Else
                Using subKey As RegistryKey = root.CreateSubKey(key)
                    subKey.SetValue(name, If(value Xor inverted, 1, 0), RegistryValueKind.DWord)
                End Using
            End If
        End Sub

        Public Function REG_SZ_GetValue(root As RegistryKey, key As String, name As String, defaultValue As String) As String
            Using subKey As RegistryKey = root.OpenSubKey(key)
                Return CStr(If(subKey?.GetValue(name), defaultValue))
            End Using
        End Function

        Public Sub REG_SZ_SetValue(root As RegistryKey, key As String, name As String, value As String, expand As Boolean)
            Using subKey As RegistryKey = root.CreateSubKey(key)
                subKey.SetValue(name, value, If(expand, RegistryValueKind.ExpandString, RegistryValueKind.String))
            End Using
        End Sub

        Public Sub REG_DeleteValue(root As RegistryKey, key As String, name As String)
            Using subKey As RegistryKey = root.OpenSubKey(key, True)
                subKey?.DeleteValue(name, False)
            End Using
        End Sub
    End Module

    ''' <summary>Mono's registry has no key permissions: a change stands when the key opens for writing, and a restore has nothing to undo.</summary>
    Public Module RegistryPermission
        Public Function ChangeRegistryKeyPermission(fullKeyPath As String, recursive As Boolean, takeOwnership As Boolean) As Boolean
            Using key As RegistryKey = OpenFullKey(fullKeyPath, True)
                Return key IsNot Nothing
            End Using
        End Function

        Public Function RestoreKeyPermission(fullKeyPath As String, recursive As Boolean) As Boolean
            Return True
        End Function
    End Module

    ''' <summary>Exports a key with its subkeys to a .reg file and imports such a file back.</summary>
    Public Module BackupRestoreRegistryKey
        Public Function ExportRegKey(file As String, fullKeyPath As String, unicode As Boolean) As Boolean
            Try
                Using key As RegistryKey = OpenFullKey(fullKeyPath, False)
                    If key Is Nothing Then Return False
                    Dim text As New StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf)
                    WriteKey(text, key, fullKeyPath)
                    IO.File.WriteAllText(file, text.ToString(), Encoding.Unicode)
                    Return True
                End Using
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Sub WriteKey(text As StringBuilder, key As RegistryKey, path As String)
            text.Append(vbCrLf & "[" & path & "]" & vbCrLf)
            For Each name As String In key.GetValueNames()
                Dim value As Object = key.GetValue(name, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
                Dim kind As RegistryValueKind = key.GetValueKind(name)
                text.Append(If(name = "", "@", Quote(name)) & "=")
                Select Case kind
                    Case RegistryValueKind.String : text.Append(Quote(CStr(value)))
                    Case RegistryValueKind.DWord : text.Append("dword:" & CInt(value).ToString("x8"))
                    Case Else
                        Dim bytes() As Byte
                        Select Case kind
                            Case RegistryValueKind.ExpandString : bytes = Encoding.Unicode.GetBytes(CStr(value) & vbNullChar)
                            Case RegistryValueKind.MultiString : bytes = Encoding.Unicode.GetBytes(String.Join(vbNullChar, CType(value, String())) & vbNullChar & vbNullChar)
                            Case RegistryValueKind.QWord : bytes = BitConverter.GetBytes(CLng(value))
                            Case Else : bytes = CType(value, Byte())
                        End Select
                        text.Append(If(kind = RegistryValueKind.Binary, "hex:", "hex(" & CInt(kind).ToString("x") & "):"))
                        text.Append(BitConverter.ToString(bytes).Replace("-", ",").ToLowerInvariant())
                End Select
                text.Append(vbCrLf)
            Next
            For Each subName As String In key.GetSubKeyNames()
                Using subKey As RegistryKey = key.OpenSubKey(subName)
                    WriteKey(text, subKey, path & "\" & subName)
                End Using
            Next
        End Sub

        Private Function Quote(text As String) As String
            Return """" & text.Replace("\", "\\").Replace("""", "\""") & """"
        End Function

        Public Function ImportRegKey(file As String) As Boolean
            Try
                Dim lines() As String = IO.File.ReadAllLines(file)
                If lines.Length = 0 OrElse lines(0) <> "Windows Registry Editor Version 5.00" Then Return False
                Dim key As RegistryKey = Nothing
                For Each line As String In lines
                    If line.StartsWith("[") Then
                        key?.Dispose()
                        key = OpenFullKey(line.Substring(1, line.Length - 2), True, True)
                    ElseIf key IsNot Nothing AndAlso line.Contains("=") Then
                        ImportValue(key, line)
                    End If
                Next
                key?.Dispose()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Sub ImportValue(key As RegistryKey, line As String)
            Dim name As String = ""
            Dim rest As String = line.Substring(2)
            If line.StartsWith("""") Then
                Dim close As Integer = ClosingQuote(line, 1)
                name = Unquote(line.Substring(1, close - 1))
                rest = line.Substring(close + 2)
            End If
            If rest.StartsWith("""") Then
                key.SetValue(name, Unquote(rest.Substring(1, rest.Length - 2)), RegistryValueKind.String)
            ElseIf rest.StartsWith("dword:") Then
                key.SetValue(name, Convert.ToInt32(rest.Substring(6), 16), RegistryValueKind.DWord)
            Else
                Dim kind As Integer = If(rest.StartsWith("hex:"), RegistryValueKind.Binary, Convert.ToInt32(rest.Substring(4, rest.IndexOf(")") - 4), 16))
                Dim hex As String = rest.Substring(rest.IndexOf(":") + 1)
                Dim bytes() As Byte = If(hex = "", New Byte() {}, Array.ConvertAll(hex.Split(","c), Function(b) Convert.ToByte(b, 16)))
                Select Case CType(kind, RegistryValueKind)
                    Case RegistryValueKind.ExpandString : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(vbNullChar), RegistryValueKind.ExpandString)
                    Case RegistryValueKind.MultiString : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(vbNullChar).Split(vbNullChar), RegistryValueKind.MultiString)
                    Case RegistryValueKind.QWord : key.SetValue(name, BitConverter.ToInt64(bytes, 0), RegistryValueKind.QWord)
                    Case Else : key.SetValue(name, bytes, RegistryValueKind.Binary)
                End Select
            End If
        End Sub

        Private Function ClosingQuote(text As String, start As Integer) As Integer
            Dim i As Integer = start
            While text(i) <> """"c
                i += If(text(i) = "\"c, 2, 1)
            End While
            Return i
        End Function

        Private Function Unquote(text As String) As String
            Return RegularExpressions.Regex.Replace(text, "\\(.)", "$1")
        End Function
    End Module
End Namespace
