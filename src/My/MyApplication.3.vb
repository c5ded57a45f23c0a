' Shared wrappers expose the application framework's startup settings, the My.Application and
' My.Forms default instances and the run call as static methods. A caller gets the application,
' sets its options and main form, then hands it with command-line arguments to RunApplication.
Namespace My

Partial Friend Class MyApplication

    Public Shared Function GetUseCompatibleTextRendering() As Boolean
        Return Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase.UseCompatibleTextRendering
    End Function

    ''' <summary>
    ''' Windows Forms throws if this runs after the first window exists, so call it before creating
    ''' any form.
    ''' </summary>
    Public Shared Sub SetCompatibleTextRenderingDefault(ByVal b As Boolean)
        Global.System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(b)
    End Sub

    Public Shared Function GetApplication() As MyApplication
        Return My.Application
    End Function

    Public Shared Sub RunApplication(ByVal b As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal c As String())
        b.Run(c)
    End Sub

    ''' <summary>
    ''' The cast reaches IsSingleInstance, a protected member, through a MyApplication reference;
    ''' passing another subclass throws InvalidCastException.
    ''' </summary>
    Public Shared Sub SetIsSingleInstance(ByVal b As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal c As Boolean)
        DirectCast(b, MyApplication).IsSingleInstance = c
    End Sub

    Public Shared Sub SetEnableVisualStyles(ByVal b As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal c As Boolean)
        DirectCast(b, MyApplication).EnableVisualStyles = c
    End Sub

    ''' <summary>
    ''' SaveMySettingsOnExit is public on the base class, so no cast is needed.
    ''' </summary>
    Public Shared Sub SetSaveMySettingsOnExit(ByVal b As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal c As Boolean)
        b.SaveMySettingsOnExit = c
    End Sub

    Public Shared Sub SetShutdownStyle(ByVal b As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal c As Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode)
        DirectCast(b, MyApplication).ShutdownStyle = c
    End Sub

    Public Shared Function GetForms() As Global.My.MyProject.MyForms
        Return My.Forms
    End Function

    ''' <summary>
    ''' Reading Form1 from My.Forms creates its default instance if none exists yet.
    ''' </summary>
    Public Shared Function GetForm1(ByVal b As Global.My.MyProject.MyForms) As Global.My_Proxy_Checker.Form1
        Return b.Form1
    End Function

    Public Shared Sub SetMainForm(ByVal b As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal c As Global.System.Windows.Forms.Form)
        DirectCast(b, MyApplication).MainForm = c
    End Sub
End Class

End Namespace
