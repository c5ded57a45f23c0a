/*
 * Extends ApplicationSettingsBase with one synchronized default instance and many static one-line
 * wrappers that forward to settings, application, delegate and Monitor calls. Init methods store
 * the addresses of these wrappers as nint values in static arrays grouped by purpose: instance
 * creation, auto-save, application access and settings access. MySettingsProperty resolves the
 * default settings through MySettings.Default. Its static constructor fills its own pointer table
 * before the class is first used.
 */
using System;
using System.Configuration;
using System.ComponentModel;
using System.CodeDom.Compiler;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.ApplicationServices;

#pragma warning disable

namespace My_Proxy_Checker.My
{
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0")]
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
    internal sealed partial class MySettings : global::System.Configuration.ApplicationSettingsBase
    {
        /// <summary>
        /// Synchronized wraps the new instance so property access is thread-safe; it is built once
        /// during type initialization and returned by GetDefaultInstance.
        /// </summary>
        private static MySettings defaultInstance = ((MySettings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new MySettings())));

        /// <summary>
        /// Each array holds raw function-pointer addresses cast to nint; an entry can only be
        /// invoked after casting it back to the exact delegate* signature used when it was stored.
        /// </summary>
        private static nint[] instanceProxies;
        private static nint[] autoSaveProxies;
        private static nint[] applicationProxies;
        private static nint[] lockProxies;

        public static MySettings CreateInstance()
        {
            return new MySettings();
        }

        public static SettingsBase Synchronize(SettingsBase a)
        {
            return global::System.Configuration.SettingsBase.Synchronized(a);
        }

        public static object CreateLockObject()
        {
            return new object();
        }

        public static object GetObjectValue(object a)
        {
            return global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(a);
        }

        static unsafe void InitInstanceProxies()
        {
            // The slot index is the only record of which signature each entry has, so reordering
            // these lines changes what a cast at a given index calls.
            instanceProxies = new nint[4];
            instanceProxies[0] = (nint)(delegate*<MySettings>)(&CreateInstance);
            instanceProxies[1] = (nint)(delegate*<SettingsBase, SettingsBase>)(&Synchronize);
            instanceProxies[2] = (nint)(delegate*<object>)(&CreateLockObject);
            instanceProxies[3] = (nint)(delegate*<object, object>)(&GetObjectValue);
        }

        static unsafe void InitAutoSaveProxies()
        {
            autoSaveProxies = new nint[1];
            autoSaveProxies[0] = (nint)(delegate*<ApplicationSettingsBase, void>)(&AutoSaveSettings);
        }

        private static bool addedHandler = false;

        private static object addedHandlerLock;

        public static MyApplication GetApplication()
        {
            return global::My_Proxy_Checker.My.Resources.Internals.MyProject.Application;
        }

        /// <summary>
        /// a is not null-checked, so a null argument throws NullReferenceException.
        /// </summary>
        public static bool GetSaveMySettingsOnExit(WindowsFormsApplicationBase a)
        {
            return a.SaveMySettingsOnExit;
        }

        public static MySettings GetSettings()
        {
            return global::My_Proxy_Checker.My.MySettingsProperty.GetDefaultSettings();
        }

        public static void SaveSettings(ApplicationSettingsBase a)
        {
            a.Save();
        }

        static unsafe void InitApplicationProxies()
        {
            applicationProxies = new nint[4];
            applicationProxies[0] = (nint)(delegate*<MyApplication>)(&GetApplication);
            applicationProxies[1] = (nint)(delegate*<WindowsFormsApplicationBase, bool>)(&GetSaveMySettingsOnExit);
            applicationProxies[2] = (nint)(delegate*<MySettings>)(&GetSettings);
            applicationProxies[3] = (nint)(delegate*<ApplicationSettingsBase, void>)(&SaveSettings);
        }

        public static bool GetAddedHandler()
        {
            return addedHandler;
        }

        public static object GetAddedHandlerLock()
        {
            return addedHandlerLock;
        }

        public static void CheckLockTarget(object a)
        {
            // Throws if a is a boxed value type, since locking a fresh box would never exclude
            // another thread.
            global::Microsoft.VisualBasic.CompilerServices.ObjectFlowControl.CheckForSyncLockOnValueType(a);
        }

        /// <summary>
        /// Monitor.Enter sets b to true only once the lock is actually taken, so a caller can tell
        /// in a finally block whether ExitLock is needed.
        /// </summary>
        public static void EnterLock(object a, ref bool b)
        {
            global::System.Threading.Monitor.Enter(a, ref b);
        }

        public static MyApplication GetApplicationForHandler()
        {
            return global::My_Proxy_Checker.My.Resources.Internals.MyProject.Application;
        }

        /// <summary>
        /// b is a raw method address; a is the target instance, or null for a static method.
        /// </summary>
        public static ShutdownEventHandler CreateShutdownHandler(object a, nint b)
        {
            return new global::Microsoft.VisualBasic.ApplicationServices.ShutdownEventHandler(a, b);
        }

        public static void AddShutdownHandler(WindowsFormsApplicationBase a, ShutdownEventHandler b)
        {
            a.Shutdown += b;
        }

        public static void ExitLock(object a)
        {
            // Must run on the thread that entered the lock, or Monitor throws
            // SynchronizationLockException.
            global::System.Threading.Monitor.Exit(a);
        }

        public static MySettings GetDefaultInstance()
        {
            return defaultInstance;
        }
    }
}

namespace My_Proxy_Checker.My
{
    [Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [Microsoft.VisualBasic.HideModuleNameAttribute()]
    internal sealed class MySettingsProperty
    {
        public static global::My_Proxy_Checker.My.MySettings GetDefaultSettings()
        {
            return global::My_Proxy_Checker.My.MySettings.Default;
        }

        static unsafe void InitSettingsProxies()
        {
            settingsProxies = new nint[1];
            settingsProxies[0] = (nint)(delegate*<global::My_Proxy_Checker.My.MySettings>)(&GetDefaultSettings);
        }

        /// <summary>
        /// Fills settingsProxies before the first access to any member of the class.
        /// </summary>
        static MySettingsProperty()
        {
            InitSettingsProxies();
        }

        static nint[] settingsProxies;
    }
}
