' Static helpers let setup code configure and start the Visual Basic application framework one
' step at a time. Text rendering is set before any window exists. Single-instance, visual-style,
' shutdown and main-form settings then go on the object from GetApplication, and RunApplication
' starts it with the command-line arguments.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Friend Class MyApplication

        Public Shared Function GetUseCompatibleTextRendering() As Boolean
            Return WindowsFormsApplicationBase.UseCompatibleTextRendering
        End Function

        Public Shared Sub SetCompatibleTextRendering(value As Boolean)
            ' Windows Forms throws if this runs after the first window has been created.
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(value)
        End Sub

        Public Shared Function GetApplication() As MyApplication
            Return My.Application
        End Function

        Public Shared Sub RunApplication(app As WindowsFormsApplicationBase, args As String())
            app.Run(args)
        End Sub

        Public Shared Sub SetIsSingleInstance(app As WindowsFormsApplicationBase, value As Boolean)
            ' DirectCast throws InvalidCastException unless app is a MyApplication.
            ' SaveMySettingsOnExit needs no cast because the base class declares it.
            DirectCast(app, MyApplication).IsSingleInstance = value
        End Sub

        Public Shared Sub SetEnableVisualStyles(app As WindowsFormsApplicationBase, value As Boolean)
            DirectCast(app, MyApplication).EnableVisualStyles = value
        End Sub

        Public Shared Sub SetSaveMySettingsOnExit(app As WindowsFormsApplicationBase, value As Boolean)
            app.SaveMySettingsOnExit = value
        End Sub

        Public Shared Sub SetShutdownStyle(app As WindowsFormsApplicationBase, value As ShutdownMode)
            DirectCast(app, MyApplication).ShutdownStyle = value
        End Sub

        Public Shared Function GetForms() As MyProject.MyForms
            Return My.Forms
        End Function

        Public Shared Function GetMainFormInstance(forms As MyProject.MyForms) As Global.My_Proxy_Checker.Form1
            ' Reading this default-instance property creates the form if none exists yet.
            Return forms.Form1
        End Function

        Public Shared Sub SetMainForm(app As WindowsFormsApplicationBase, form As System.Windows.Forms.Form)
            DirectCast(app, MyApplication).MainForm = form
        End Sub
    End Class
End Namespace
