namespace My_Proxy_Checker.My
{
    [global::System.CodeDom.Compiler.GeneratedCode("MyTemplate", "11.0.0.0")]
    [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
    internal class MyApplication : global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase
    {
        public static bool GetUseCompatibleTextRendering()
        {
            return global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase.UseCompatibleTextRendering;
        }

        public static void SetCompatibleTextRenderingDefault(bool b)
        {
            global::System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(b);
        }

        public static MyApplication GetApplication()
        {
            return global::My_Proxy_Checker.My.MyProject.Application;
        }

        public static void RunApplication(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase b, string[] c)
        {
            b.Run(c);
        }

        public static void SetIsSingleInstance(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase b, bool c)
        {
            ((MyApplication)b).IsSingleInstance = c;
        }

        public static void SetEnableVisualStyles(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase b, bool c)
        {
            ((MyApplication)b).EnableVisualStyles = c;
        }

        public static void SetSaveMySettingsOnExit(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase b, bool c)
        {
            ((MyApplication)b).SaveMySettingsOnExit = c;
        }

        public static void SetShutdownStyle(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase b, global::Microsoft.VisualBasic.ApplicationServices.ShutdownMode c)
        {
            ((MyApplication)b).ShutdownStyle = c;
        }

        public static global::My_Proxy_Checker.My.MyProject.MyForms GetForms()
        {
            return global::My_Proxy_Checker.My.MyProject.Forms;
        }

        public static global::My_Proxy_Checker.Form1 GetForm1(global::My_Proxy_Checker.My.MyProject.MyForms b)
        {
            return b.Form1;
        }

        public static void SetMainForm(global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase b, global::System.Windows.Forms.Form c)
        {
            ((MyApplication)b).MainForm = c;
        }
    }
}
namespace My_Proxy_Checker.My
{
    [global::System.CodeDom.Compiler.GeneratedCode("MyTemplate", "11.0.0.0")]
    [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
    internal class MyComputer : global::Microsoft.VisualBasic.Devices.Computer
    {
    }
}
namespace My_Proxy_Checker.My
{
    [global::System.CodeDom.Compiler.GeneratedCode("MyTemplate", "11.0.0.0")]
    [global::Microsoft.VisualBasic.CompilerServices.StandardModule()]
    [global::Microsoft.VisualBasic.HideModuleName()]
    internal sealed partial class MyProject
    {
        private static readonly global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyComputer> computerProvider;

        private static readonly global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyApplication> applicationProvider;

        private static readonly global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User> userProvider;

        private static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyForms> formsProvider;

        private static readonly global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyWebServices> webServicesProvider;

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyComputer> CreateComputerProvider()
        {
            return new global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyComputer>();
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyApplication> CreateApplicationProvider()
        {
            return new global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyApplication>();
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User> CreateUserProvider()
        {
            return new global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User>();
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyForms> CreateFormsProvider()
        {
            return new global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyForms>();
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyWebServices> CreateWebServicesProvider()
        {
            return new global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyWebServices>();
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyComputer> GetComputerProvider()
        {
            return global::My_Proxy_Checker.My.MyProject.computerProvider;
        }

        public static global::My_Proxy_Checker.My.MyComputer GetComputer(global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyComputer> b)
        {
            return b.GetInstance;
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyApplication> GetApplicationProvider()
        {
            return global::My_Proxy_Checker.My.MyProject.applicationProvider;
        }

        public static global::My_Proxy_Checker.My.MyApplication GetApplicationInstance(global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyApplication> b)
        {
            return b.GetInstance;
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User> GetUserProvider()
        {
            return global::My_Proxy_Checker.My.MyProject.userProvider;
        }

        public static global::Microsoft.VisualBasic.ApplicationServices.User GetUser(global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User> b)
        {
            return b.GetInstance;
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyForms> GetFormsProvider()
        {
            return global::My_Proxy_Checker.My.MyProject.formsProvider;
        }

        public static global::My_Proxy_Checker.My.MyProject.MyForms GetFormsInstance(global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyForms> b)
        {
            return b.GetInstance;
        }

        public static global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyWebServices> GetWebServicesProvider()
        {
            return global::My_Proxy_Checker.My.MyProject.webServicesProvider;
        }

        public static global::My_Proxy_Checker.My.MyProject.MyWebServices GetWebServices(global::My_Proxy_Checker.My.MyProject.ThreadSafeObjectProvider<global::My_Proxy_Checker.My.MyProject.MyWebServices> b)
        {
            return b.GetInstance;
        }

        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        [global::Microsoft.VisualBasic.MyGroupCollection("System.Windows.Forms.Form", "Create__Instance__", "Dispose__Instance__", "My.MyProject.Forms")]
        internal sealed partial class MyForms
        {
            [global::System.ThreadStatic()]
            private static global::System.Collections.Hashtable formsBeingCreated;

            [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
            public global::My_Proxy_Checker.Form1 Form1Instance;

            [global::System.Diagnostics.DebuggerHidden()]
            private void DisposeInstance<T>(ref T instance) where T : global::System.Windows.Forms.Form
            {
                instance.Dispose();
                instance = null;
            }

            public static object GetObjectValue(object b)
            {
                return global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(b);
            }

            public static bool EqualsObject(object b, object c)
            {
                return b.Equals(c);
            }

            public static int GetHashCodeOf(object b)
            {
                return b.GetHashCode();
            }

            public static global::System.Type GetTypeFromHandle(global::System.RuntimeTypeHandle b)
            {
                return global::System.Type.GetTypeFromHandle(b);
            }

            public static string ToStringOf(object b)
            {
                return b.ToString();
            }

            public static global::My_Proxy_Checker.Form1 GetForm1Field(global::My_Proxy_Checker.My.MyProject.MyForms b)
            {
                return b.Form1Instance;
            }

            public static global::My_Proxy_Checker.Form1 CreateForm1(global::My_Proxy_Checker.Form1 b)
            {
                return CreateInstance<global::My_Proxy_Checker.Form1>(b);
            }

            private static ref global::My_Proxy_Checker.Form1 GetForm1Reference(object b, global::System.IntPtr c, object[] d)
            {
                return ref ((global::My_Proxy_Checker.My.MyProject.MyForms)b).Form1Instance;
            }

            public static void DisposeForm1(global::My_Proxy_Checker.My.MyProject.MyForms b, ref global::My_Proxy_Checker.Form1 c)
            {
                b.DisposeInstance<global::My_Proxy_Checker.Form1>(ref c);
            }

            [global::System.Diagnostics.DebuggerHidden()]
            public static global::System.ArgumentException CreateArgumentException(string b)
            {
                return new global::System.ArgumentException(b);
            }

            public static global::My_Proxy_Checker.Form1 ReadForm1Field(global::My_Proxy_Checker.My.MyProject.MyForms b)
            {
                return b.Form1Instance;
            }
        }
    }
}
namespace My_Proxy_Checker.My
{
    internal sealed partial class MyProject
    {
        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        [global::Microsoft.VisualBasic.MyGroupCollection("System.Web.Services.Protocols.SoapHttpClientProtocol", "Create__Instance__", "Dispose__Instance__", "")]
        internal sealed class MyWebServices
        {
            public static int GetHashCodeOf(object b)
            {
                return b.GetHashCode();
            }

            [global::System.Diagnostics.DebuggerHidden()]
            private void DisposeInstance<T>(ref T instance)
            {
                instance = default(T);
            }

            [global::System.Diagnostics.DebuggerHidden()]
            private static T CreateInstance<T>(T instance) where T : new()
            {
                return (instance is null) ? new T() : instance;
            }

            public static object GetObjectValue(object b)
            {
                return global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(b);
            }

            public static bool EqualsObject(object b, object c)
            {
                return b.Equals(c);
            }

            public static string ToStringOf(object b)
            {
                return b.ToString();
            }

            public static global::System.Type GetTypeFromHandle(global::System.RuntimeTypeHandle b)
            {
                return global::System.Type.GetTypeFromHandle(b);
            }
        }

        [global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Never)]
        [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
        internal sealed class ThreadSafeObjectProvider<T>
            where T : new()
        {
            internal T GetInstance
            {
                [global::System.Diagnostics.DebuggerHidden()]
                get
                {
                    if (instanceValue == null)
                        instanceValue = new T();
                    return instanceValue;
                }
            }

            [global::System.ThreadStatic()]
            private static T instanceValue;
        }
    }
}
