Namespace My
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ModifyDbid_ALM.frmModifyDbid_ALM
        End Sub
    End Class
End Namespace
