namespace My_Proxy_Checker.My {

    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0")]
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
    internal sealed partial class MySettings : global::System.Configuration.ApplicationSettingsBase {
        
        private static MySettings defaultInstance;
        
        private static bool addedHandler;
        
        private static object addedHandlerLockObject;
        
        private static nint[] creationTable;
        
        private static nint[] saveTable;
        
        private static nint[] autoSaveTable;
        
        private static nint[] handlerTable;
        
        public static MySettings CreateInstance() => new MySettings();
        
        public static global::System.Configuration.SettingsBase Synchronize(global::System.Configuration.SettingsBase settings) => global::System.Configuration.SettingsBase.Synchronized(settings);
        
        public static object CreateLockObject() => new object();
        
        public static object GetObjectValue(object value) => global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value);
        
        private static unsafe void InitializeCreationTable() {
            creationTable = new nint[4];
            creationTable[0] = (nint)(delegate*<MySettings>)(&CreateInstance);
            creationTable[1] = (nint)(delegate*<global::System.Configuration.SettingsBase, global::System.Configuration.SettingsBase>)(&Synchronize);
            creationTable[2] = (nint)(delegate*<object>)(&CreateLockObject);
            creationTable[3] = (nint)(delegate*<object, object>)(&GetObjectValue);
        }
        
        private static unsafe void InitializeSaveTable() {
            saveTable = new nint[1];
            saveTable[0] = (nint)(delegate*<global::System.Configuration.ApplicationSettingsBase, void>)(&AutoSaveSettings);
        }
        
        public static global::My_Proxy_Checker.My.MyApplication GetApplication() => global::My_Proxy_Checker.My.MyProject.Application;
        
        public static bool GetSaveMySettingsOnExit(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase application) => application.SaveMySettingsOnExit;
        
        public static MySettings GetSettings() => global::My_Proxy_Checker.My.MySettingsProperty.Settings;
        
        public static void SaveSettings(global::System.Configuration.ApplicationSettingsBase settings) => settings.Save();
        
        private static unsafe void InitializeAutoSaveTable() {
            autoSaveTable = new nint[4];
            autoSaveTable[0] = (nint)(delegate*<global::My_Proxy_Checker.My.MyApplication>)(&GetApplication);
            autoSaveTable[1] = (nint)(delegate*<global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase, bool>)(&GetSaveMySettingsOnExit);
            autoSaveTable[2] = (nint)(delegate*<MySettings>)(&GetSettings);
            autoSaveTable[3] = (nint)(delegate*<global::System.Configuration.ApplicationSettingsBase, void>)(&SaveSettings);
        }
        
        public static bool GetAddedHandler() => addedHandler;
        
        public static object GetAddedHandlerLockObject() => addedHandlerLockObject;
        
        public static void CheckForSyncLockOnValueType(object lockObject) => global::Microsoft.VisualBasic.CompilerServices.ObjectFlowControl.CheckForSyncLockOnValueType(lockObject);
        
        public static void EnterLock(object lockObject, ref bool lockTaken) => global::System.Threading.Monitor.Enter(lockObject, ref lockTaken);
        
        public static global::My_Proxy_Checker.My.MyApplication GetShutdownApplication() => global::My_Proxy_Checker.My.MyProject.Application;
        
        public static void AddShutdownHandler(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase application, global::Microsoft.VisualBasic.ApplicationServices.ShutdownEventHandler handler) => application.Shutdown += handler;
        
        public static void ExitLock(object lockObject) => global::System.Threading.Monitor.Exit(lockObject);
        
        public static MySettings GetDefaultInstance() => defaultInstance;
    }
}

namespace My_Proxy_Checker.My {
    
    
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal sealed class MySettingsProperty {
        
        private static nint[] settingsTable;
        
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")]
        internal static global::My_Proxy_Checker.My.MySettings Settings {
            get {
                return global::My_Proxy_Checker.My.MySettings.Default;
            }
        }
        
        public static global::My_Proxy_Checker.My.MySettings GetDefaultSettings() => global::My_Proxy_Checker.My.MySettings.Default;
        
        static MySettingsProperty() => InitializeSettingsTable();
        
        private static unsafe void InitializeSettingsTable() {
            settingsTable = new nint[1];
            settingsTable[0] = (nint)(delegate*<global::My_Proxy_Checker.My.MySettings>)(&GetDefaultSettings);
        }
    }
}
