Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.IP_Tools_for_Excel_Maintenance.frm_Main
        End Sub
    End Class
End Namespace
