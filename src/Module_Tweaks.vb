''' <summary>
''' Wraps several machine and user registry values as properties, so callers read or change a
''' setting just by getting or assigning it. Every key path and value name is fetched from
''' ResourceStrings.StringTable.ReadPackedString on each access, and every read and write goes
''' through W10MPCL.OperateRegistry helpers. Most settings live under LocalMachine, while
''' DisableTouch and Friction share one key under CurrentUser. The class keeps no state of its own,
''' so each getter reflects the registry at the moment it is called.
''' </summary>
Module Module_Tweaks

#Region "Windows Store"
    ''' <summary>
    ''' Has no fields, so separate instances read and write the same registry values.
    ''' </summary>
    Public Class MyCLSWindowsStoreTweak
        ''' <summary>
        ''' Removes Windows Store.
        ''' </summary>
        Public Property RemoveWindowsStore() As Boolean
            Get
                ' Uses the same key string as EnableWindowsStoreOnWTG, so both settings sit under
                ' one key and differ only in value name.
                Return W10MPCL.OperateRegistry.REG_DWORD_Boolean_GetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(7958), ResourceStrings.StringTable.ReadPackedString(8039), False, False)
            End Get
            Set(value As Boolean)
                W10MPCL.OperateRegistry.REG_DWORD_Boolean_SetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(7958), ResourceStrings.StringTable.ReadPackedString(8039), value, True, False)
            End Set
        End Property

        Public Property DisableAutoDownload() As Boolean
            Get
                ' Reports True only when the stored DWORD is exactly 2; any other result,
                ' including -2 if that comes back, reports False.
                If W10MPCL.OperateRegistry.REG_DWORD_GetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(8076), ResourceStrings.StringTable.ReadPackedString(8185), -2) = 2 Then
                    Return True
                Else
                    Return False
                End If
            End Get
            Set(value As Boolean)
                If value = True Then
                    W10MPCL.OperateRegistry.REG_DWORD_SetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(8076), ResourceStrings.StringTable.ReadPackedString(8185), 2, -2)
                Else
                    ' Clearing deletes the value rather than writing another number, so the getter
                    ' then takes its non-2 branch and returns False.
                    W10MPCL.OperateRegistry.REG_DeleteValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(8076), ResourceStrings.StringTable.ReadPackedString(8185))
                End If
            End Set
        End Property

        Public Property EnableWindowsStoreOnWTG() As Boolean
            Get
                Return W10MPCL.OperateRegistry.REG_DWORD_Boolean_GetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(7958), ResourceStrings.StringTable.ReadPackedString(8210), False, False)
            End Get
            Set(value As Boolean)
                W10MPCL.OperateRegistry.REG_DWORD_Boolean_SetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(7958), ResourceStrings.StringTable.ReadPackedString(8210), value, True, False)
            End Set
        End Property

        Public Property WinStoreInstallLocation() As String
            Get
                Return W10MPCL.OperateRegistry.REG_SZ_GetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(8257), ResourceStrings.StringTable.ReadPackedString(8350), "")
            End Get
            Set(value As String)
                ' The write happens only when ChangeRegistryKeyPermission returns True on the path
                ' from string 8373, not the 8257 key used for the value; otherwise the assignment
                ' is dropped without error and the getter keeps returning the old value.
                If W10MPCL.RegistryPermission.ChangeRegistryKeyPermission(ResourceStrings.StringTable.ReadPackedString(8373), False, False) = True Then
                    W10MPCL.OperateRegistry.REG_SZ_SetValue(Microsoft.Win32.Registry.LocalMachine, ResourceStrings.StringTable.ReadPackedString(8257), ResourceStrings.StringTable.ReadPackedString(8350), value, False)
                    ' Lets the UI process pending messages after the write and before permissions
                    ' on the same path are restored.
                    Application.DoEvents()
                    W10MPCL.RegistryPermission.RestoreKeyPermission(ResourceStrings.StringTable.ReadPackedString(8373), True)
                End If
            End Set
        End Property

        Public Property DisableTouch() As Boolean
            Get
                ' Uses CurrentUser, so it affects only the hive of the account running the
                ' program, and shares key 8505 with Friction.
                Return W10MPCL.OperateRegistry.REG_DWORD_Boolean_GetValue(Microsoft.Win32.Registry.CurrentUser, ResourceStrings.StringTable.ReadPackedString(8505), ResourceStrings.StringTable.ReadPackedString(8564), False, False)
            End Get
            Set(value As Boolean)
                W10MPCL.OperateRegistry.REG_DWORD_Boolean_SetValue(Microsoft.Win32.Registry.CurrentUser, ResourceStrings.StringTable.ReadPackedString(8505), ResourceStrings.StringTable.ReadPackedString(8564), value, True, False)
            End Set
        End Property

        Public Property Friction() As Integer
            Get
                Return W10MPCL.OperateRegistry.REG_DWORD_GetValue(Microsoft.Win32.Registry.CurrentUser, ResourceStrings.StringTable.ReadPackedString(8505), ResourceStrings.StringTable.ReadPackedString(8583), 32)
            End Get
            Set(value As Integer)
                ' Any Integer, negative ones included, is written unchanged; the setter does no
                ' range check.
                W10MPCL.OperateRegistry.REG_DWORD_SetValue(Microsoft.Win32.Registry.CurrentUser, ResourceStrings.StringTable.ReadPackedString(8505), ResourceStrings.StringTable.ReadPackedString(8583), value, -2)
            End Set
        End Property
    End Class
#End Region
End Module
