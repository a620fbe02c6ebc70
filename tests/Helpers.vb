Imports System.IO
Imports System.Reflection
Imports Xunit

' The forms share one message loop and the programs share their files, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs that a handler opens, as a user would, and keeps what they said. A
''' message box takes the next answer (else OK); any other modal form goes to OnForm, and is then
''' closed unless OnForm closed it.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private ReadOnly ticker As New Timer With {.Interval = 100}
    Private ReadOnly answers As Queue(Of DialogResult)
    Public ReadOnly Messages As New List(Of String)
    Public OnForm As Action(Of Form)

    Public Sub New(ParamArray answers As DialogResult())
        Me.answers = New Queue(Of DialogResult)(answers)
        AddHandler ticker.Tick, AddressOf Answer
        ticker.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Return
        ticker.Stop()
        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If text IsNot Nothing Then
            Messages.Add(CStr(text.GetValue(dialog)))
            dialog.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
        Else
            Messages.Add(dialog.Text)
            If OnForm IsNot Nothing Then OnForm(dialog)
            If dialog.Visible Then dialog.DialogResult = DialogResult.Cancel
        End If
        ticker.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class

''' <summary>What the tests share: the folder the programs run in, and ways to use their forms.</summary>
Friend Module Support

    ''' <summary>The programs' folder (Application.StartupPath), which is also the working directory.</summary>
    Public ReadOnly Folder As String = Application.StartupPath

    ''' <summary>The project's root, where stubs/ is.</summary>
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(Folder, "../../../.."))

    Sub New()
        Environment.CurrentDirectory = Folder
        Environment.SetEnvironmentVariable("ComSpec", Path.Combine(Folder, "cmd.exe"))
        Run("sh", Path.Combine(Root, "stubs/layout-ipatgox.sh") & " " & Folder)
    End Sub

    ''' <summary>A login or card id that no other test uses, so that each starts with no money.</summary>
    Public Function NewId() As String
        Return DateTime.Now.ToString("HHmmssfff") & New Random().Next(1000, 9999).ToString()
    End Function

    Public Function Run(file As String, args As String) As Integer
        Dim p As Process = Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function

    ''' <summary>Presses a button and answers the dialogs it opens; returns what they said.</summary>
    Public Function Press(button As Button, ParamArray answers As DialogResult()) As List(Of String)
        Using dialogs As New Dialogs(answers)
            button.PerformClick()
            Application.DoEvents()
            Return dialogs.Messages
        End Using
    End Function

    ''' <summary>Clicks a button of a form that is not shown, as its Click event would.</summary>
    Public Function Click(button As Button, ParamArray answers As DialogResult()) As List(Of String)
        Using dialogs As New Dialogs(answers)
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
            Return dialogs.Messages
        End Using
    End Function

    ''' <summary>Calls a private member of a form, as the form's own code does.</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Sub SetPrivate(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    ''' <summary>The bets that the ipatgo stand-in beside the programs holds for an account.</summary>
    Public Function Ledger(path As String, account As String) As String()
        Return File.ReadAllLines(path).Where(Function(l) l.Split(","c)(1) = account).ToArray()
    End Function

End Module
