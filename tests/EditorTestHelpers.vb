Imports System.Reflection

' Mono's Windows Forms cannot build two forms at once, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds the editor as the program does and raises the controls' protected events.
''' </summary>
Module EditorTestHelpers

    ''' <summary>
    ''' Shows a new editor, so GateMan_I_Patch_Editor_Load runs as at the program's start.
    ''' </summary>
    Function ShowEditor() As GateMan_I_Patch_Editor.GateMan_I_Patch_Editor
        Dim editor As New GateMan_I_Patch_Editor.GateMan_I_Patch_Editor()
        editor.Show()
        Application.DoEvents()
        Return editor
    End Function

    ''' <summary>
    ''' Calls a protected On... method of a control, such as OnScroll or OnValidating, as the
    ''' control does when the user acts on it.
    ''' </summary>
    Sub RaiseControlEvent(ByVal target As Object, ByVal onMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

End Module
