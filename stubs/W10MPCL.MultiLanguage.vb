' Stands in for the W10MPCL library's language members: the texts of each shipped language are read
' from Language\<name>.txt beside the program, one "id=text" a line.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Metro

Namespace W10MPCL
    Public Module MultiLanguage
        Public Enum LanguageType
            English
            ChineseTraditional
        End Enum

        Private Const SwitchOnTextId As Integer = 1587
        Private Const SwitchOffTextId As Integer = 1588
        Private ReadOnly loaded As New Dictionary(Of String, Dictionary(Of Integer, String))

        ''' <summary>The language the user chose for the program (Language under the config key); English when unset.</summary>
        Public ReadOnly Property CurrentLanguage As String
            Get
                Return OperateRegistry.REG_SZ_GetValue(Registry.CurrentUser, SubProgramRegistryConfigKey, "Language", LanguageType.English.ToString())
            End Get
        End Property

        ''' <summary>The current language's text for the id, or Nothing where it has none.</summary>
        Private Function LangText(id As Integer) As String
            Dim language As String = CurrentLanguage
            If Not loaded.ContainsKey(language) Then
                Dim texts As New Dictionary(Of Integer, String)
                Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Language", language & ".txt")
                If IO.File.Exists(file) Then
                    For Each line As String In IO.File.ReadAllLines(file)
                        Dim split As Integer = line.IndexOf("="c)
                        If split > 0 Then texts(CInt(line.Substring(0, split))) = line.Substring(split + 1)
                    Next
                End If
                loaded(language) = texts
            End If
            Return If(loaded(language).ContainsKey(id), loaded(language)(id), Nothing)
        End Function

        Public Sub StringUpdateLangText(ByRef text As String, id As Integer)
            text = If(LangText(id), text)
        End Sub

        ''' <summary>Sets a control's or an item's Text to the language's text, leaving it where the language has none.</summary>
        Public Sub ComponentUpdateLangText(component As Object, id As Integer)
            If TypeOf component Is Control Then
                StringUpdateLangText(DirectCast(component, Control).Text, id)
            Else
                StringUpdateLangText(DirectCast(component, BaseItem).Text, id)
            End If
        End Sub

        Public Sub MetroTileItemUpdateLangText(tile As MetroTileItem, id As Integer, Optional frameId As Integer = -1)
            ComponentUpdateLangText(tile, id)
            If frameId < 0 Then Return
            For Each frame As MetroTileFrame In tile.Frames
                StringUpdateLangText(frame.Text, frameId)
            Next
        End Sub

        Public Sub ComponentUpdateLangTextBallooTipText(label As Control, balloonTip As BalloonTip, textId As Integer, tipId As Integer)
            ComponentUpdateLangText(label, textId)
            Dim tip As String = LangText(tipId)
            If tip IsNot Nothing Then balloonTip.SetBalloonText(label, tip)
        End Sub

        Public Sub SwitchButtonUpdateLangText(switch As SwitchButton)
            StringUpdateLangText(switch.OnText, SwitchOnTextId)
            StringUpdateLangText(switch.OffText, SwitchOffTextId)
        End Sub

        ''' <summary>The program's title in the language, with the hyphen that parts the name from the title.</summary>
        Public Function AssemblyTitleUpdateLangText(id As Integer) As String
            Dim title As String = LangText(id)
            Return If(title Is Nothing, appTitle, appTitle.Split("-"c)(0).Trim() & " - " & title)
        End Function
    End Module
End Namespace
