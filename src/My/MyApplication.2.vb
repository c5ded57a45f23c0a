' Shared helpers that set startup options on a MyApplication instance for callers that hold only a
' WindowsFormsApplicationBase reference, casting to the derived class where a property is reached
' through it.
Namespace My
Partial Friend Class MyApplication

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
    Public Shared Sub SetIsSingleInstance(ByVal a As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal b As Boolean)
        ' DirectCast throws InvalidCastException when a is not a MyApplication; the cast lets this
        ' derived class reach the base class's protected property.
        DirectCast(a, MyApplication).IsSingleInstance = b
    End Sub

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
    Public Shared Sub SetEnableVisualStyles(ByVal a As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal b As Boolean)
        DirectCast(a, MyApplication).EnableVisualStyles = b
    End Sub

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
    Public Shared Sub SetSaveMySettingsOnExit(ByVal a As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal b As Boolean)
        ' No cast here: the property is set through the base-class reference, so any
        ' WindowsFormsApplicationBase is accepted.
        a.SaveMySettingsOnExit = b
    End Sub

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
    Public Shared Sub SetShutdownStyle(ByVal a As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal b As Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode)
        DirectCast(a, MyApplication).ShutdownStyle = b
    End Sub

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
    Public Shared Sub SetMainForm(ByVal a As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal b As Global.System.Windows.Forms.Form)
        DirectCast(a, MyApplication).MainForm = b
    End Sub

End Class
End Namespace
