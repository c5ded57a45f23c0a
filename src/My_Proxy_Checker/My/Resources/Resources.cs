using System;

#pragma warning disable

namespace My_Proxy_Checker.My.Resources
{
    [Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [Microsoft.VisualBasic.HideModuleNameAttribute()]
    internal sealed class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;
        private static global::System.Globalization.CultureInfo resourceCulture;

        public static global::System.Resources.ResourceManager GetResourceManagerField()
        {
            return resourceMan;
        }

        public static bool AreSameReference(object a, object b)
        {
            return ((object)(a) == (object)(b));
        }

        public static global::System.Type GetTypeFromHandle(global::System.RuntimeTypeHandle a)
        {
            return global::System.Type.GetTypeFromHandle(a);
        }

        public static global::System.Reflection.Assembly GetAssembly(global::System.Type a)
        {
            return a.Assembly;
        }

        public static global::System.Resources.ResourceManager CreateResourceManager(string a, global::System.Reflection.Assembly b)
        {
            return new global::System.Resources.ResourceManager(a, b);
        }

        static unsafe void InitResourceProxies()
        {
            resourceProxies = new nint[5];
            resourceProxies[0] = (nint)(delegate*<global::System.Resources.ResourceManager>)(&GetResourceManagerField);
            resourceProxies[1] = (nint)(delegate*<object, object, bool>)(&AreSameReference);
            resourceProxies[2] = (nint)(delegate*<global::System.RuntimeTypeHandle, global::System.Type>)(&GetTypeFromHandle);
            resourceProxies[3] = (nint)(delegate*<global::System.Type, global::System.Reflection.Assembly>)(&GetAssembly);
            resourceProxies[4] = (nint)(delegate*<string, global::System.Reflection.Assembly, global::System.Resources.ResourceManager>)(&CreateResourceManager);
        }

        public static global::System.Globalization.CultureInfo GetCultureField()
        {
            return resourceCulture;
        }

        static unsafe void InitCultureProxies()
        {
            cultureProxies = new nint[1];
            cultureProxies[0] = (nint)(delegate*<global::System.Globalization.CultureInfo>)(&GetCultureField);
        }

        static Resources()
        {
            InitCultureProxies();
            InitResourceProxies();
        }

        static nint[] resourceProxies;

        static nint[] cultureProxies;
    }
}
