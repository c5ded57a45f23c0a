Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Public Function GetResourceManager() As Global.System.Resources.ResourceManager
            Return resourceMan
        End Function

        Public Function AreSame(a As Object, b As Object) As Boolean
            Return Object.ReferenceEquals(a, b)
        End Function

        Public Function TypeFromHandle(a As RuntimeTypeHandle) As Type
            Return Type.GetTypeFromHandle(a)
        End Function

        Public Function AssemblyOf(a As Type) As Global.System.Reflection.Assembly
            Return a.Assembly
        End Function

        Public Function CreateResourceManager(a As String, b As Global.System.Reflection.Assembly) As Global.System.Resources.ResourceManager
            Return New Global.System.Resources.ResourceManager(a, b)
        End Function

        '''<summary>
        '''  Returns the culture used for resource lookups.
        '''</summary>
        Public Function GetCulture() As Global.System.Globalization.CultureInfo
            Return resourceCulture
        End Function
    End Module
End Namespace
