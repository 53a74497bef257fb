Namespace My

    Partial Friend Class MyApplication

        'Makes the patch editor the main form that My.Application runs.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.GateMan_I_Patch_Editor.GateMan_I_Patch_Editor
        End Sub
    End Class
End Namespace
