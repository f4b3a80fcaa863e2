Option Strict On
Option Explicit On


'''<summary>
'''  リソース型の、型指定された検索クラスです。
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Resources2

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("CommunicationCommon.Resources", GetType(Resources2).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
    '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
    '''</summary>
    Friend Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    Friend Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
End Module
