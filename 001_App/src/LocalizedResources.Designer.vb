'''<summary>
'''  キー付きのローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Public Module LocalizedResources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
    '''</summary>
    Public Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RalroRix.Resources", GetType(LocalizedResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドするカルチャを返します。
    '''</summary>
    Public Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '''<summary>
    '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドするカルチャを設定します。
    '''</summary>
    Public Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    '''<summary>
    '''  アプリケーション ウィンドウのタイトルを返します。
    '''</summary>
    Public Function GetLocalizedText() As String
        Return GetResourceManager().GetString("ApplicationTitle", resourceCulture)
    End Function

    '''<summary>
    '''  System.Drawing.Icon 型のローカライズされたリソースを検索します。
    '''</summary>
    Public Function GetIcon() As System.Drawing.Icon
        Dim obj As Object = GetResourceManager().GetObject("ApplicationIcon", resourceCulture)
        Return CType(obj, System.Drawing.Icon)
    End Function

    '''<summary>
    '''  ローカライズされた文字列を検索します。
    '''</summary>
    Public Function GetDescription() As String
        Return GetResourceManager().GetString("BgFrames", resourceCulture)
    End Function

End Module
