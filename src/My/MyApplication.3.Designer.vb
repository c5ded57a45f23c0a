Option Strict On
Option Explicit On

Namespace My
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Shared Function GetUseCompatibleTextRendering() As Boolean
            Return Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase.UseCompatibleTextRendering
        End Function

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Shared Sub SetCompatibleTextRenderingDefault(ByVal a As Boolean)
            Call Global.System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(a)
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Shared Function GetApplication() As MyApplication
            Return My.Application
        End Function

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Shared Sub RunApplication(ByVal a As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal b() As String)
            Call a.Run(b)
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Shared Function GetForms() As Global.My.MyProject.MyForms
            Return My.Forms
        End Function

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Shared Function GetForm1(ByVal a As Global.My.MyProject.MyForms) As Global.My_Proxy_Checker.Form1
            Return a.Form1
        End Function

    End Class
End Namespace
