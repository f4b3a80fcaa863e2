Namespace My.Resources

    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("RalroRixUtil.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースに対し、
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ExcludeKind_filenamecontains() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_filenamecontains", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_filenameends() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_filenameends", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_filenamehead() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_filenamehead", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_filesizelarge() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_filesizelarge", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_filesizesmall() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_filesizesmall", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_foldernamecontains() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_foldernamecontains", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_foldernameends() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_foldernameends", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_foldernamehead() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_foldernamehead", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_imageheightlarge() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_imageheightlarge", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_imageheightsmall() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_imageheightsmall", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_imagewidthlarge() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_imagewidthlarge", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ExcludeKind_imagewidthsmall() As String
            Get
                Return ResourceManager.GetString("ExcludeKind_imagewidthsmall", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
