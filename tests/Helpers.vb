Imports System.Reflection

' What the tests share: a temporary registry and notes folders, FrmNotes as the program opens it,
' answers to the modal dialogs it raises, and a user's actions on its controls.
Module Helpers

    Public ReadOnly KeyName As String = "Software\Dorrovex\NoteCentral"

    Sub New()
        ' Mono reads this once, at the first use of the registry.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", NewFolder())
    End Sub

    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName + Path.DirectorySeparatorChar
    End Function

    Sub WriteNote(ByVal folder As String, ByVal fileName As String)
        File.WriteAllText(folder + fileName, "{\rtf1 Text of {\b " + fileName + "}}")
    End Sub

    ' FrmNotes shown on a new notes folder that holds the given files.
    Function OpenNotes(ByVal ParamArray fileNames() As String) As FrmNotes
        Dim folder As String = NewFolder()
        For Each fileName As String In fileNames
            WriteNote(folder, fileName)
        Next
        fnSaveRegKey(enRegRoot.HKEY_LOCAL_MACHINE, KeyName, "NotePath", folder)
        fnSaveRegKey(enRegRoot.HKEY_LOCAL_MACHINE, KeyName, "Version", "2.5.1")
        Dim frm As New FrmNotes
        frm.Show()
        Return frm
    End Function

    Function ListedNotes(ByVal frm As FrmNotes) As String()
        Return frm.FileList.Items.Cast(Of String)().OrderBy(Function(n) n).ToArray()
    End Function

    ' Answers the modal dialogs that show next, one action each, in turn.
    Sub Answer(ByVal ParamArray actions() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(actions)
        Dim answered As Form = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f IsNot answered)
                               If dlg Is Nothing Then Return
                               answered = dlg
                               If queue.Count = 1 Then t.Stop()
                               queue.Dequeue()(dlg)
                           End Sub
        t.Start()
    End Sub

    Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(dlg) dlg.DialogResult = result
    End Function

    Function Type(ByVal text As String) As Action(Of Form)
        Return Sub(dlg)
                   dlg.Controls.OfType(Of TextBox)().Single().Text = text
                   dlg.AcceptButton.PerformClick()
               End Sub
    End Function

    ' Sets the folder browser's choice, as a click in its tree does, and accepts it. Mono's tree
    ' reaches only folders below the desktop, so the choice goes to the dialog that it serves.
    Function Choose(ByVal folder As String) As Action(Of Form)
        Return Sub(dlg)
                   Dim tree As TreeView = dlg.Controls.OfType(Of TreeView)().Single()
                   Dim browser As Object = tree.GetType().GetField("parentDialog", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tree)
                   CType(browser, FolderBrowserDialog).SelectedPath = folder
                   dlg.AcceptButton.PerformClick()
               End Sub
    End Function

    ' Raises a control's event as the user's action does, through its protected On... method.
    Sub Raise(ByVal ctl As Control, ByVal method As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {e})
    End Sub

End Module
