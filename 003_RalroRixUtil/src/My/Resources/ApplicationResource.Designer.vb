Namespace My.Resources

    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Class ApplicationResource

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager(y.lm(-1419884548), GetType(ApplicationResource).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  厳密に型指定されたこのリソース クラスを使用して、すべての検索リソースに対し、
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Public Shared ReadOnly Property AdvertisingModelCloseFreeLicense() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885559), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingModelCloseHasLicense() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885522), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingModelClosePurchaseLicense() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885484), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingModelCmTextFreeWareLicense() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885439), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingModelCmTextHasLicense() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885395), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingModelCmTextNotHasLicense() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885358), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingModelTitleProIntroduce() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885316), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingModelTitlePurchase() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885276), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AdvertisingPurchase() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885240), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AncestorPath1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885214), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property AncestorPath2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885194), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerStopViewer() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885174), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885144), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885120), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885091), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419885066), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884013), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883988), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883959), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Title() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883934), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883905), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883882), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883855), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883832), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883805), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonSelectedMark1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883782), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonSelectedMark2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883756), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFileProcessCompress() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883730), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFileProcessInPreparation() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883696), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsCencel() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883655), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsGrid1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883627), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsGrid2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883602), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsHint() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883573), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883547), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883523), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressProcessCompress() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884522), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressProcessInPreparation() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884492), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilAddNameAlways() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884455), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilAddNameNecessary() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884426), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilAddNameNone() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884392), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilCreateFolderNo() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884361), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilCreateFolderSpecial() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884329), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilCreateFolderSpecial1Try() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884294), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilCreateFolderYes() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884251), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilFolderRestoreNo() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884220), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilFolderRestoreYes() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884185), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusCancelCompress() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884151), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusCancelExtract() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884113), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusCompressed() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884078), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusCompressError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419884044), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusExtracted() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882981), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusExtractedError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882950), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusNoCompress() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882912), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property DataSetUtilStatusNoExtract() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882878), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property JalvaZaTutorial() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882843), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property JalvaZaWeb() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882822), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeFileCheck() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882804), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeFileKeyword() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882779), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExcludeFileType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882756), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditor1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882734), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditor2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882706), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditor3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882678), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorCancel() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882650), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorHint() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882615), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorNoInput() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882586), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorNumberOnly() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882552), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882513), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883510), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterHint() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883478), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterNo() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883445), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterStart() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883418), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883386), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterYes() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883354), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessExtract() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883324), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFileName() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFileName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFileSizeKBLarge() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFileSizeKBLarge", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFileSizeKBSmall() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFileSizeKBSmall", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFileSizeLarge() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFileSizeLarge", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFileSizeMBLarge() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFileSizeMBLarge", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFileSizeMBSmall() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFileSizeMBSmall", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFileSizeSmall() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFileSizeSmall", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFolderName() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFolderName", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessFolderName2() As String
            Get
                Return ResourceManager.GetString("ExtractProcessFolderName2", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessImageHeightLarge() As String
            Get
                Return ResourceManager.GetString("ExtractProcessImageHeightLarge", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessImageHeightSmall() As String
            Get
                Return ResourceManager.GetString("ExtractProcessImageHeightSmall", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessImageWidthLarge() As String
            Get
                Return ResourceManager.GetString("ExtractProcessImageWidthLarge", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessImageWidthSmall() As String
            Get
                Return ResourceManager.GetString("ExtractProcessImageWidthSmall", resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractProcessInPreparation() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883296), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AddFile_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883262), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AddFolder_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883239), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AddName() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419883218), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AllSelect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419883200), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AppExit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419883180), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ArchiveViewer_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883162), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Backward_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883133), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ChangePassword_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883111), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ChangeSelected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419883083), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_CodePage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419883060), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Compress_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419883039), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Compress_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419883018), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_CompressPertial_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881972), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_CurrentHint_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881942), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_DataComp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881915), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_DataExtract() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881898), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Document() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881876), resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Public Shared ReadOnly Property ico_DocumentViewer_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881855), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Exit_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881827), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Extract_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881809), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ExtractPertial_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881787), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ExtractStatus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881760), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FileSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881736), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FileSaveBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881715), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Filter_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881693), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FolderClose_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881673), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Ico_FolderCreate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881650), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FolderOpen_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881625), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FolderRestore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881601), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FormatSequence() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881577), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Forward_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881554), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Group_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881531), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Help_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881514), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_HelpGray_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881496), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ImageBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881474), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ImageScale_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882477), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ImageSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882453), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_IntegrityError() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882434), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Kari() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882407), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Lightbulb_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882394), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Localize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882369), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Localize_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882352), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Log() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882330), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Log_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882316), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_LogRemove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882297), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_MainMenu_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882277), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_NoSelected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882255), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Password_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882236), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Plus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882214), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Property_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882197), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Purchase() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882175), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Recycle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882158), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_RemoveRow_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882140), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Run_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882115), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_SaveFolder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882100), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Select_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882077), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_SendRecycle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882057), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Settings_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419882035), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusCaution() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419882013), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusFatal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419881989), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusInfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419880943), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusTraceInfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419880924), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusWarn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(y.lm(-1419880898), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Tutorial_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880875), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_WindowClose_32() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880853), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectButtonCancel() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880830), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectButtonOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880795), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectTextBlockDescription() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880768), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectTextBlockSelectLanguage() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880725), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880681), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property License_LZ4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880655), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property License_SnappyNet() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880637), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property License_Zstandard() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880613), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property License_ZstandardNet() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880589), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880564), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilInitializeError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880539), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilLicense() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880508), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilLicensePro() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880481), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilLicensePurchase() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880453), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilLicenseTrial() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881446), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilPurchased() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881416), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LicenseUtilWaitError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881387), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881362), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881339), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881319), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881300), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_12() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881277), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_13() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881258), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_14() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881235), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_15() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881216), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881193), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881173), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881153), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881133), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881113), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881093), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881073), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881053), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2GetLog() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881033), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Grid1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419881009), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Grid2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880988), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Grid3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880963), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Grid4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879918), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Title() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879893), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879872), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879845), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879819), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879793), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879770), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879743), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879720), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879693), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879670), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879643), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879620), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879593), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879566), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879535), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879508), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879477), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879450), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2CompleteMsg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880443), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DataGridExtractRowHeader() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880413), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogAdministrator() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880372), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogCanNotSetPassword() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880334), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogGoJalvazaTutorial() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880292), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogGoJalvazaWeb() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880247), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogNotConnectTutorial() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880209), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogNotConnectWeb() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880168), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogNotFoundFile() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880130), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogNotInsealledVC2015R() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880091), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogNotNeedPassword() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880047), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogNotSelectFormat() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419880007), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogPasswordError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879967), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogPasswordErrorMany() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878905), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogRedirectFile() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878863), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogSendToRecycleBox() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878828), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogSendToRecycleBoxNg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878785), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2DialogSendToRecycleBoxOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878744), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractCompleteMsg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878699), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878664), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878631), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878599), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878567), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878538), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878505), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878476), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878443), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878414), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879405), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879376), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractHint0() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879343), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractHint1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879314), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractHint2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879281), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractHint3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879252), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractLicenseError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879219), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractLicenseErrorFolder() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879181), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon0() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879137), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879106), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879071), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879037), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419879003), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878967), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878931), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877871), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877837), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877801), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877765), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877729), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877695), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877659), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877623), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon14() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877587), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon15() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877553), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon16() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877519), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon17() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877485), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon18() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877451), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon19() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877417), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877383), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878376), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878339), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878306), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon20() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878269), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon21() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878235), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878201), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878170), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878135), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878104), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878069), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878038), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419878001), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877968), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877931), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877900), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876839), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876806), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876769), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon9_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876738), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon9_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876701), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876668), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876634), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876597), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting12() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876564), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting13() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876527), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting14() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876494), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting15() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876457), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting16() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876424), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting17() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876387), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting18() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876354), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting19() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877341), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877308), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting20() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877274), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting21() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877237), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting22() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877204), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting23() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877167), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting24() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877134), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877097), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877063), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419877029), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876995), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876961), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876927), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876893), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSettingTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875835), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompCompleteMsg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875797), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875759), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875727), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875696), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875664), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875632), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875600), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875568), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875536), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875504), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875472), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompHint0() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875440), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompHint1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875408), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompHint2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875376), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompHint3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875344), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon0() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876302), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876265), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon12() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876232), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon13() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876195), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon14() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876162), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon15() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876125), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876092), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon2_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876058), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon2_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419876022), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon2_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875986), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875950), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875916), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875882), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875848), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874790), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874754), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874718), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874682), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874648), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874612), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874576), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874540), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874506), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874470), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874434), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874398), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874364), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874327), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875318), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875281), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875248), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875211), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875178), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875141), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSettingTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875108), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompStart() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875067), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompCompleteMsg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419875035), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874995), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874961), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874927), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874893), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874859), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874825), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873767), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompHint0() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873733), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompHint1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873699), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompHint2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873665), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompHint3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873631), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon0() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873597), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873561), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873525), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873490), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873449), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873412), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873371), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon12() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon13() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873297), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon14() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874286), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon15() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874247), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon16() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874212), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon17() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874173), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon18() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874138), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874099), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon2_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874063), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon2_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419874025), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873987), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873951), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873915), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873879), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873843), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873807), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872747), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872709), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872671), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872633), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9_1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872597), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9_2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872559), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9_3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872521), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872483), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872448), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872409), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872374), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting5() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872335), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting6() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872300), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting7() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872261), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSettingTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873250), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompStart() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873207), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2Help() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873173), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2HelpExtractGrid11() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873152), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2HelpFileCompGrid10() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873116), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2HelpFileCompGrid8() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873077), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2HelpFileCompGrid9() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873041), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2NoEntryMsg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419873005), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2PurchaseButton() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872978), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2PurchaseError() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872943), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2PurchaseSuccess() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872911), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2RemoveCompleteMsg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872877), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SerchFolderProgress() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872841), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowHelp1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872803), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowHelp2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871742), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowName1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871701), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowName2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871664), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowValue1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871623), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherTitle1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871583), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherTitle2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871548), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherTitle3() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871509), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SoftwareTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871474), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2StatusInvalidFileName() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871442), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SupportColumnSupplement() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871402), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2Title() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871360), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2UncommittedRow() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2UserCancelMsg() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871301), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NonFatalErrorsViewerButtonOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871269), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NonFatalErrorsViewerTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871236), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputButtonCancel() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872228), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputButtonOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872196), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputTextBlockMessage() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872168), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872132), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureViewerNotPicture() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872105), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PictureViewerSizeOver() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872075), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProcessRateViewButtonCancel() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872047), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProcessRateViewPleaseWait() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419872013), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProcessRateViewTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871981), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProductLicenseText() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871956), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property REPLACE_STRING() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871929), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatButtonCancel() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871910), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatButtonOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871869), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatFormatColumnEnablePassword() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871836), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatFormatColumnName() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871781), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatFormatColumnType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870716), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatTextBlockDescription() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870671), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatTextBlockFormat() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870626), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatTextBlockOption1() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870584), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870539), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonButtonCancel() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870507), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonButtonDecision() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870475), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonButtonOk() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870441), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBox7z() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870413), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxBrotli() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870383), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxBz2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870349), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxCab() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870320), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxEar() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870287), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxGz() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870258), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxJar() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870228), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLz() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871219), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLz4() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871189), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLzhamEs() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871160), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLzma() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871123), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxRar() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871091), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxSingleExtract() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871062), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxSnappy() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419871019), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTar() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870985), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTb2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870956), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTbz() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870923), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTbz2() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870894), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTgz() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870862), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTlz() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870829), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxtxz() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870800), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxWar() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870767), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxXz() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870738), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxZip() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869684), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxZstd() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869651), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonDialogConfirm() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869619), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTabItemApplicationSetting() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869588), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTabItemFileRelation() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869541), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlock7zType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869504), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockBrotliType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869467), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockBzip2Type() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869430), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockCabType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869392), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockCautionApplicationSetting() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869356), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockCautionFileRelation() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869302), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockDescription() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869254), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockGzType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869214), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLz4Type() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870201), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLzhamType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870165), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLzmaType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870127), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLzType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870092), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockRarType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870055), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockSnappyType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419870019), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockTarType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869982), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockXzType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869946), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockZipType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869909), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockZstdType() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869873), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869838), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractButtonCollective() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869811), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractButtonExit() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869775), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractButtonSelectExtractPath() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869745), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractButtonSimple() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869704), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractCheckBoxSendRecycle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868648), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockAddArchive() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868607), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockCodePage() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868570), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockCreateFolder() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868531), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockDescription() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868492), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockExtractPath() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868452), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockFolderRestore() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868412), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockSendRecycle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868370), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868330), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Systemicon_SIID_ERROR() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868303), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemIcon_SIID_HELP() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868275), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemIcon_SIID_INFO() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868250), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SystemIcon_SIID_RECYCLER() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868221), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Systemicon_SIID_WARNING() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868192), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TextReaderButtonClose() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419868162), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TextReaderTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869158), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowButtonClipBoardCopy() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869136), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowButtonClose() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869090), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowTextBlockMessage() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869052), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowTitle() As String
            Get
                Return ResourceManager.GetString(y.lm(-1419869007), resourceCulture)
            End Get
        End Property
    End Class
End Namespace
