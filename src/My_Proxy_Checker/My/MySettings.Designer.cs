namespace My_Proxy_Checker.My {
    
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0" +
        ".0")]
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
    internal sealed partial class MySettings : global::System.Configuration.ApplicationSettingsBase {
        
        private static MySettings defaultInstance;
        
        private static bool addedHandler;
        
        private static object addedHandlerLockObject;
        
        public static MySettings CreateInstance() => new MySettings();

        public static global::System.Configuration.SettingsBase Synchronize(global::System.Configuration.SettingsBase a) => global::System.Configuration.SettingsBase.Synchronized(a);
        
        public static object CreateLockObject() => new object();
        
        public static object GetObjectValue(object a) => global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(a);
        public static MyApplication GetApplication() => My.MyProject.Application;

        public static bool GetSaveMySettingsOnExit(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase a) => a.SaveMySettingsOnExit;

        public static MySettings GetSettings(
                    ) => MySettingsProperty.GetSettingsInstance();

        public static void SaveSettings(global::System.Configuration.ApplicationSettingsBase a) => a.Save();
        public static bool GetAddedHandler() => addedHandler;
        
        public static object GetAddedHandlerLockObject() => addedHandlerLockObject;

        public static void CheckForSyncLockOnValueType(object a) => global::Microsoft.VisualBasic.CompilerServices.ObjectFlowControl.CheckForSyncLockOnValueType(a);

        public static void EnterLock(object a, ref bool b) => global::System.Threading.Monitor.Enter(a, ref b);

        public static MyApplication GetApplicationForShutdown() => My.MyProject.Application;

        public static void AddShutdownHandler(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase a, global::Microsoft.VisualBasic.ApplicationServices.ShutdownEventHandler b) => a.Shutdown += b;

        public static void ExitLock(object a) => global::System.Threading.Monitor.Exit(a);
        public static MySettings GetDefaultInstance() => defaultInstance;
    }
    
    
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [global::Microsoft.VisualBasic.HideModuleName()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal sealed class MySettingsProperty {
        
        public static MySettings GetSettingsInstance() {
            return MySettings.Default;
        }
    }
}
