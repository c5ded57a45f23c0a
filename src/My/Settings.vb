' Exposes one shared, synchronized settings object through My.Settings, which simply returns
' MySettings.Default. In Windows Forms builds, the first read of Default also attaches a shutdown
' handler that saves the settings on exit when SaveMySettingsOnExit is on.
Namespace My
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    ''' <summary>
    ''' Created once when the type initializes and wrapped by Synchronized, so property access from
    ''' several threads is serialized.
    ''' </summary>
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
    
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' The flag is read at shutdown rather than when the handler is attached, so changing it
        ' during the run still takes effect.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
    
    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            
#If _MyType = "WindowsForms" Then
               ' The outer test avoids taking the lock on later reads. The inner test stops two
               ' simultaneous first callers from both attaching the handler, which would save
               ' twice.
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
            Return defaultInstance
        End Get
    End Property
End Class

<Global.Microsoft.VisualBasic.HideModuleName(),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module MySettingsProperty
    
    Friend ReadOnly Property Settings() As Global.My.MySettings
        Get
            Return Global.My.MySettings.Default
        End Get
    End Property
End Module
End Namespace
