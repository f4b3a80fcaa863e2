Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource module, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module AppResources
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this module.
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            resourceMan = New Global.System.Resources.ResourceManager("RalroRix.Resources", GetType(AppResources).Assembly)
        End If
        Return resourceMan
    End Function
    
    '''<summary>
    '''  Returns the culture used for resource lookups.
    '''</summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource module.
    '''</summary>
    Friend Sub SetResourceCulture(value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    
    '''<summary>
    '''  Looks up a localized string.
    '''</summary>
    Friend Function GetResourceText() As String
        Return GetResourceManager().GetString("Aid_Apache_Coments_Xaml", resourceCulture)
    End Function
    
    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Icon.
    '''</summary>
    Friend Function GetAppIcon() As System.Drawing.Icon
        Dim obj As Object = GetResourceManager().GetObject("Comp_Ico", resourceCulture)
        Return CType(obj,System.Drawing.Icon)
    End Function
End Module
