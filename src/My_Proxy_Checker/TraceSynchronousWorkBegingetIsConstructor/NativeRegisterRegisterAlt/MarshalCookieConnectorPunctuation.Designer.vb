Namespace My_Proxy_Checker.TraceSynchronousWorkBegingetIsConstructor.NativeRegisterRegisterAlt
    Partial Friend Class MarshalCookieConnectorPunctuation
        Inherits Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase

        Public Shared Function FormDCAPTCASearcher() As Boolean
            Return Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase.UseCompatibleTextRendering
        End Function

        Public Shared Sub KeyPropertyPInvokeMap(ByVal value As Boolean)
            Global.System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(value)
        End Sub

        Public Shared Function ThrowExceptionIfDisposedCancellationTokenSourceCachedData() As MarshalCookieConnectorPunctuation
            Return Global.My_Proxy_Checker.My.AbsentOriginSchemeVolumeSeparatorChar.LIBFLAGFHASDISKIMAGEBooleanTypeInfo.Application
        End Function

        Public Shared Sub DayOfWeekTokenNoUserOverride(ByVal thiz As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal args As System.String())
            thiz.Run(args)
        End Sub

        Public Shared Sub getDefaultIconSerStack(ByVal thiz As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal n As Boolean)
            thiz.IsSingleInstance = n
        End Sub

        Public Shared Sub IsRightToLeftOAVariantLib(ByVal thiz As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal n As Boolean)
            thiz.EnableVisualStyles = n
        End Sub

        Public Shared Sub getIsCompletedKeywords(ByVal thiz As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal n As Boolean)
            thiz.SaveMySettingsOnExit = n
        End Sub

        Public Shared Sub setCreateTYPEFLAGS(ByVal thiz As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal n As Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode)
            thiz.ShutdownStyle = n
        End Sub

        Public Shared Function BindableIterableToEnumerableAdapterCOREDIRECTORYNOTFOUND() As Global.My_Proxy_Checker.My.AbsentOriginSchemeVolumeSeparatorChar.LIBFLAGFHASDISKIMAGEBooleanTypeInfo.IsWaitNotificationRequiredGetProperties
            Return Global.My_Proxy_Checker.My.AbsentOriginSchemeVolumeSeparatorChar.LIBFLAGFHASDISKIMAGEBooleanTypeInfo.Forms
        End Function

        Public Shared Function CustomAttributeNamedArgumentsetStackTrace(ByVal n As Global.My_Proxy_Checker.My.AbsentOriginSchemeVolumeSeparatorChar.LIBFLAGFHASDISKIMAGEBooleanTypeInfo.IsWaitNotificationRequiredGetProperties) As Global.My_Proxy_Checker.Form1
            Return n.Form1
        End Function

        Public Shared Sub CallvirtRequiredContract(ByVal thiz As Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, ByVal value As Global.System.Windows.Forms.Form)
            thiz.MainForm = value
        End Sub
    End Class
End Namespace
