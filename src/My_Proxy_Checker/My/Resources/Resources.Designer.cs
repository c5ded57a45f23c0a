namespace My_Proxy_Checker.My.Resources
{
    using System;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [Microsoft.VisualBasic.HideModuleName()]
    internal sealed class Resources {

        private static global::System.Resources.ResourceManager resourceMan;

        private static global::System.Globalization.CultureInfo resourceCulture;

        public static global::System.Resources.ResourceManager GetResourceManager() => resourceMan;

        public static bool AreSameReference(object a, object b) => object.ReferenceEquals(a, b);

        public static global::System.Type GetTypeFromHandle(RuntimeTypeHandle a) => global::System.Type.GetTypeFromHandle(a);

        public static global::System.Reflection.Assembly GetAssemblyOfType(global::System.Type a) => a.Assembly;

        public static global::System.Resources.ResourceManager CreateResourceManager(string a, global::System.Reflection.Assembly b) => new global::System.Resources.ResourceManager(a, b);

        public static global::System.Globalization.CultureInfo GetResourceCulture() => resourceCulture;
    }
}
