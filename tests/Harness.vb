Imports System.Reflection
Imports System.Runtime.Serialization
Imports DevComponents.DotNetBar.Metro

''' <summary>
''' Builds MainForm behind its start-up checks, as My.Forms' MainForm, and answers modal dialogs.
''' </summary>
Module Harness
    Public Const ConfigKey As String = "Software\WindowsAppSettings"

    ''' <summary>MainForm without its constructor: the base class's constructor and InitializeComponent only.</summary>
    Function NewMainForm() As MainForm
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            open.Dispose()
        Next
        Dim form As MainForm = DirectCast(FormatterServices.GetUninitializedObject(GetType(MainForm)), MainForm)
        GetType(MetroAppForm).GetConstructor(Type.EmptyTypes).Invoke(form, Nothing)
        CallPrivate(form, "InitializeComponent")
        Dim forms As Object = Global.WindowsAppSettings.My.MyProject.Forms
        forms.GetType().GetField("m_MainForm", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(forms, form)
        form.Show()
        Return form
    End Function

    Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Function Panel(Of T As Control)(form As Form) As T
        Return form.Controls.OfType(Of T).SingleOrDefault()
    End Function

    ''' <summary>Runs before each dialog is answered, to choose in it.</summary>
    Public BeforeAnswer As Action

    ''' <summary>Runs the action, closing each modal dialog that opens with the next result; returns the dialogs' texts.</summary>
    Function Answer(action As Action, ParamArray results() As DialogResult) As List(Of String)
        Dim texts As New List(Of String)
        Dim pending As New Queue(Of DialogResult)(results)
        Dim answered As New List(Of Form)
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f)).ToList()
                                           answered.Add(dialog)
                                           BeforeAnswer?.Invoke()
                                           Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           texts.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
                                           dialog.DialogResult = If(pending.Count > 0, pending.Dequeue(), DialogResult.Cancel)
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>Lets the message loop run for the milliseconds.</summary>
    Sub Pump(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module
