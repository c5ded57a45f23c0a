Namespace My_Proxy_Checker.My
    Partial Friend Class MyApplication
        Inherits Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

        Public Shared Function GetUseCompatibleTextRendering() As Boolean
            Return Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase.UseCompatibleTextRendering
        End Function

        Public Shared Sub SetCompatibleTextRenderingDefault(ByVal value As Boolean)
            Global.System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(value)
        End Sub

        Public Shared Function GetApplication() As MyApplication
            Return Global.My_Proxy_Checker.My.MyProject.Application
        End Function

        Public Shared Sub RunApplication(ByVal app As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal args As System.String())
            app.Run(args)
        End Sub

        Public Shared Sub SetIsSingleInstance(ByVal app As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal value As Boolean)
            DirectCast(app, MyApplication).IsSingleInstance = value
        End Sub

        Public Shared Sub SetEnableVisualStyles(ByVal app As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal value As Boolean)
            DirectCast(app, MyApplication).EnableVisualStyles = value
        End Sub

        Public Shared Sub SetSaveMySettingsOnExit(ByVal app As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal value As Boolean)
            app.SaveMySettingsOnExit = value
        End Sub

        Public Shared Sub SetShutdownStyle(ByVal app As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal value As Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode)
            DirectCast(app, MyApplication).ShutdownStyle = value
        End Sub

        Public Shared Function GetForms() As Global.My_Proxy_Checker.My.MyProject.MyForms
            Return Global.My_Proxy_Checker.My.MyProject.Forms
        End Function

        Public Shared Function GetForm1(ByVal forms As Global.My_Proxy_Checker.My.MyProject.MyForms) As Global.My_Proxy_Checker.Form1
            Return forms.Form1
        End Function

        Public Shared Sub SetMainForm(ByVal app As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal value As Global.System.Windows.Forms.Form)
            DirectCast(app, MyApplication).MainForm = value
        End Sub
    End Class
End Namespace
