Namespace App

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public NotInheritable Class LocalizedStrings

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Public Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                resourceMan = New Global.System.Resources.ResourceManager(StringResources.ael(-630812663), GetType(LocalizedStrings).Assembly)
            End If
            Return resourceMan
        End Function

        '''<summary>
        '''  Returns the culture used for all resource lookups of this class.
        '''</summary>
        Public Shared Function GetResourceCulture() As Global.System.Globalization.CultureInfo
            Return resourceCulture
        End Function

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        Public Shared Sub SetResourceCulture(ByVal culture As Global.System.Globalization.CultureInfo)
            resourceCulture = culture
        End Sub

        Public Shared Function GetLocalizedText1() As String
            Return GetResourceManager().GetString(StringResources.ael(-630812650), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText2() As String
            Return GetResourceManager().GetString(StringResources.ael(-630812609), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText3() As String
            Return GetResourceManager().GetString(StringResources.ael(-630812575), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText4() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811762), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText5() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811718), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText6() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811677), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText7() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811895), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText8() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811855), resourceCulture)
        End Function

        Public Shared ReadOnly Property AdvertisingPurchase() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811819), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText9() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811789), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText10() As String
            Return GetResourceManager().GetString(StringResources.ael(-630812032), resourceCulture)
        End Function

        Public Shared ReadOnly Property ArchiveViewerV2_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811998), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811974), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811945), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811924), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812151), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812122), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Grid6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812093), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ArchiveViewerV2Title() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812072), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812043), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811252), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811221), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811198), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CommonContextMenu5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811175), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText11() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811152), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText12() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811378), resourceCulture)
        End Function

        Public Shared ReadOnly Property CompressFormatsCencel() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811356), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsGrid1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811328), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsGrid2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811299), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsHint() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811270), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsOk() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811504), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property CompressFormatsTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630811480), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText13() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811451), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText14() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811418), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText15() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811644), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText16() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811609), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText17() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811577), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText18() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811542), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText19() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810735), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText20() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810704), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText21() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810665), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText22() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810635), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText23() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810849), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText24() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810814), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText25() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810784), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText26() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810997), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText27() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810966), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText28() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810932), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText29() As String
            Return GetResourceManager().GetString(StringResources.ael(-630810894), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText30() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811119), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText31() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811094), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText32() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811080), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText33() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811055), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText34() As String
            Return GetResourceManager().GetString(StringResources.ael(-630811032), resourceCulture)
        End Function

        Public Shared ReadOnly Property ExtractExcludeEditor1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814334), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditor2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814306), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditor3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814278), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorCancel() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814250), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorHint() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814219), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText35() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814442), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText36() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814412), resourceCulture)
        End Function

        Public Shared ReadOnly Property ExtractExcludeEditorOk() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814369), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeEditorTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814342), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterHint() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814566), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterNo() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814533), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterStart() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814506), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814474), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtractExcludeFilterYes() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814698), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AddFile_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814672), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AddFolder_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814645), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AddName() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630814628), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_AllSelect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630814606), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function GetIcon1() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813818), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared Function GetLocalizedText37() As String
            Return GetResourceManager().GetString(StringResources.ael(-630813804), resourceCulture)
        End Function

        Public Shared ReadOnly Property ico_Backward_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813775), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText38() As String
            Return GetResourceManager().GetString(StringResources.ael(-630813749), resourceCulture)
        End Function

        Public Shared ReadOnly Property ico_ChangeSelected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813721), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_CodePage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813698), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Compress_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813933), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Compress_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813916), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_CompressPertial_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813890), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_CurrentHint_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813864), resourceCulture)
            End Get
        End Property

        Public Shared Function GetIcon2() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813833), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared Function GetIcon3() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630814076), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property ico_DocumentViewer_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814050), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Exit_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814022), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Extract_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630814008), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ExtractPertial_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813982), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function GetIcon4() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813955), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property ico_FileSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630814187), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FileSaveBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630814166), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function GetLocalizedText39() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814148), resourceCulture)
        End Function

        Public Shared ReadOnly Property ico_FolderClose_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814128), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Ico_FolderCreate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630814097), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FolderOpen_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813312), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FolderRestore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813288), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_FormatSequence() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813264), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Forward_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813233), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText40() As String
            Return GetResourceManager().GetString(StringResources.ael(-630813214), resourceCulture)
        End Function

        Public Shared ReadOnly Property ico_Help_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813193), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_HelpGray_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813435), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ImageBig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813409), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ImageScale_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813396), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_ImageSmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813372), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function GetIcon5() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813345), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared Function GetIcon6() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813322), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared Function GetLocalizedText41() As String
            Return GetResourceManager().GetString(StringResources.ael(-630813561), resourceCulture)
        End Function

        Public Shared Function GetIcon7() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813544), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property ico_Localize_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813523), resourceCulture)
            End Get
        End Property

        Public Shared Function GetIcon8() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813497), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property ico_Log_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813487), resourceCulture)
            End Get
        End Property

        Public Shared Function GetIcon9() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813472), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared Function GetLocalizedText42() As String
            Return GetResourceManager().GetString(StringResources.ael(-630813452), resourceCulture)
        End Function

        Public Shared ReadOnly Property ico_NoSelected() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813682), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Password_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813663), resourceCulture)
            End Get
        End Property

        Public Shared Function GetIcon10() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813637), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property ico_Property_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813628), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Purchase() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813602), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Recycle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813581), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_RemoveRow_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812799), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText43() As String
            Return GetResourceManager().GetString(StringResources.ael(-630812774), resourceCulture)
        End Function

        Public Shared ReadOnly Property ico_SaveFolder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812759), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_Select_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812740), resourceCulture)
            End Get
        End Property

        Public Shared Function GetIcon11() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812720), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared Function GetLocalizedText44() As String
            Return GetResourceManager().GetString(StringResources.ael(-630812694), resourceCulture)
        End Function

        Public Shared ReadOnly Property ico_StatusCaution() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812676), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusFatal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812908), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusInfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812882), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusTraceInfo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812863), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property ico_StatusWarn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812833), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function GetIcon12() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630812814), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared Function GetIcon13() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(StringResources.ael(-630813050), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property ico_Tutorial_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813030), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ico_WindowClose_32() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813012), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectButtonCancel() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812981), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectButtonOk() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630812950), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectTextBlockDescription() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813179), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectTextBlockSelectLanguage() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813140), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LanguageSelectTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630813096), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText45() As String
            Return GetResourceManager().GetString(StringResources.ael(-630813066), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText46() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816380), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText47() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816356), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText48() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816332), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText49() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816303), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText50() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816278), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText51() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816503), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText52() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816480), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText53() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816452), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText54() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816413), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText55() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816387), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText56() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816614), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText57() As String
            Return GetResourceManager().GetString(StringResources.ael(-630816585), resourceCulture)
        End Function

        Public Shared ReadOnly Property LogViewerV2_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816566), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816546), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_11() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816527), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_12() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816764), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_13() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816737), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_14() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816718), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_15() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816699), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816680), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816660), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815872), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815852), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815832), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815812), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815792), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2_9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815772), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText58() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815752), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText59() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815984), resourceCulture)
        End Function

        Public Shared ReadOnly Property LogViewerV2Grid2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815959), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Grid3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815934), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Grid4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815909), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LogViewerV2Title() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815892), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816123), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816100), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About11() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816070), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816048), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816017), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816250), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816227), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816204), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816173), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630816150), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2About9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815359), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815301), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815274), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815247), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815476), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2BackStage6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815441), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText60() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815414), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2DataGridExtractRowHeader() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815388), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText61() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815599), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText62() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815557), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText63() As String
            Return GetResourceManager().GetString(StringResources.ael(-630809299), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText64() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808938), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText65() As String
            Return GetResourceManager().GetString(StringResources.ael(-630809441), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText66() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808838), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText67() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815519), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText68() As String
            Return GetResourceManager().GetString(StringResources.ael(-630809028), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText69() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815740), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText70() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815700), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText71() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815660), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText72() As String
            Return GetResourceManager().GetString(StringResources.ael(-630815618), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText73() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814812), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText74() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814769), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText75() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814730), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText76() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814941), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText77() As String
            Return GetResourceManager().GetString(StringResources.ael(-630814904), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2ExtractGrid1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814861), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815092), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid11() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815060), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815028), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630814995), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815218), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815185), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815160), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630815127), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802038), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractGrid9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802005), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText78() As String
            Return GetResourceManager().GetString(StringResources.ael(-630801980), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText79() As String
            Return GetResourceManager().GetString(StringResources.ael(-630801947), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText80() As String
            Return GetResourceManager().GetString(StringResources.ael(-630802170), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText81() As String
            Return GetResourceManager().GetString(StringResources.ael(-630802137), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText82() As String
            Return GetResourceManager().GetString(StringResources.ael(-630802112), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText83() As String
            Return GetResourceManager().GetString(StringResources.ael(-630802070), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon0() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802282), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802251), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802220), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802182), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802408), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802372), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon11_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801532), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801494), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801458), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon12_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801422), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801642), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801612), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801576), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon13_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801540), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon14() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801760), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon15() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801722), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon16() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801692), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon17() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801910), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon18() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801880), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon19() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801842), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801812), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801005), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800976), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon2_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800939), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon20() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800902), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon21() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801128), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801090), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801059), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801028), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801245), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801214), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801183), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801402), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon7_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801365), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630801297), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800500), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon8_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800463), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800426), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon9_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800395), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractRibbon9_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800614), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800577), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800547), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting11() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800766), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting12() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800729), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting13() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800700), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting14() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800663), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting15() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800882), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting16() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800845), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting17() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800816), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting18() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630800779), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting19() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804070), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804033), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting20() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804003), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting21() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804222), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting22() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804185), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting23() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804156), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting24() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804119), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804338), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804308), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804270), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804240), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804458), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804428), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSetting9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804390), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2ExtractSettingTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804360), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText84() As String
            Return GetResourceManager().GetString(StringResources.ael(-630803550), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2FileCompGrid1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803516), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803484), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803701), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803669), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803637), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803605), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803829), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803797), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803765), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompGrid9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803733), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText85() As String
            Return GetResourceManager().GetString(StringResources.ael(-630803957), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText86() As String
            Return GetResourceManager().GetString(StringResources.ael(-630803925), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText87() As String
            Return GetResourceManager().GetString(StringResources.ael(-630803893), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText88() As String
            Return GetResourceManager().GetString(StringResources.ael(-630803861), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon0() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803061), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803031), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon11() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802994), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon12() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802957), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon13() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803184), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon14() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803147), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon15() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803110), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803073), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon2_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803299), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon2_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803263), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText89() As String
            Return GetResourceManager().GetString(StringResources.ael(-630803227), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803447), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803409), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803379), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630803341), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802543), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802507), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon6_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802471), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802435), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802653), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802617), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon7_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802581), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802801), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802771), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802735), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon8_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802699), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompRibbon9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802919), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802881), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630802852), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806143), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806106), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806069), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806040), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806259), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSetting8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806222), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FileCompSettingTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806185), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText90() As String
            Return GetResourceManager().GetString(StringResources.ael(-630806152), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText91() As String
            Return GetResourceManager().GetString(StringResources.ael(-630806376), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806298), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806524), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806486), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806456), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806418), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompGrid7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805620), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText92() As String
            Return GetResourceManager().GetString(StringResources.ael(-630805582), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText93() As String
            Return GetResourceManager().GetString(StringResources.ael(-630805552), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText94() As String
            Return GetResourceManager().GetString(StringResources.ael(-630805514), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText95() As String
            Return GetResourceManager().GetString(StringResources.ael(-630805740), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon0() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805702), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805666), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805886), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805851), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805810), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon10_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805769), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon11() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805992), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon12() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805949), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon13() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805914), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon14() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805111), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon15() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805076), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon16() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805033), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon17() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804998), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon18() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805219), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805184), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon2_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805148), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon2_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805362), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805328), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805292), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805256), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805476), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805440), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630805404), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804600), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804558), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon8_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804524), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804482), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9_1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804702), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9_2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804668), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompRibbon9_3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804626), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804848), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804805), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804770), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804991), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804956), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804913), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSetting7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630804878), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2FolderCompSettingTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630808171), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText96() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808132), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2Help() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630808094), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText97() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808069), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText98() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808289), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText99() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808254), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText100() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808218), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText101() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808438), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2PurchaseButton() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630808411), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText102() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808380), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText103() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808348), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText104() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808566), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText105() As String
            Return GetResourceManager().GetString(StringResources.ael(-630808530), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowHelp1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630808496), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowHelp2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630808455), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowName1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807646), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherRowName2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807605), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText106() As String
            Return GetResourceManager().GetString(StringResources.ael(-630807572), resourceCulture)
        End Function

        Public Shared ReadOnly Property MainWindowV2SettingOtherTitle1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807788), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherTitle2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807745), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SettingOtherTitle3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807710), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText107() As String
            Return GetResourceManager().GetString(StringResources.ael(-630807931), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText108() As String
            Return GetResourceManager().GetString(StringResources.ael(-630807899), resourceCulture)
        End Function

        Public Shared ReadOnly Property ExtraText1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807859), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtraText2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807819), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtraText3() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630808027), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtraText4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807986), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtraText5() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807937), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2SupportColumnSupplement() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807135), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtraText6() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807089), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ExtraText7() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807063), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property MainWindowV2Title() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807286), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText109() As String
            Return GetResourceManager().GetString(StringResources.ael(-630807262), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText110() As String
            Return GetResourceManager().GetString(StringResources.ael(-630807231), resourceCulture)
        End Function

        Public Shared ReadOnly Property NonFatalErrorsViewerButtonOk() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807199), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property NonFatalErrorsViewerTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807418), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputButtonCancel() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807386), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputButtonOk() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807354), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputTextBlockMessage() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807326), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property PasswordInputTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807546), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText111() As String
            Return GetResourceManager().GetString(StringResources.ael(-630807523), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText112() As String
            Return GetResourceManager().GetString(StringResources.ael(-630807489), resourceCulture)
        End Function

        Public Shared ReadOnly Property ProcessRateViewButtonCancel() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807461), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProcessRateViewPleaseWait() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807431), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property ProcessRateViewTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806631), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText113() As String
            Return GetResourceManager().GetString(StringResources.ael(-630806602), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText114() As String
            Return GetResourceManager().GetString(StringResources.ael(-630806579), resourceCulture)
        End Function

        Public Shared ReadOnly Property SelectCompressFormatButtonCancel() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806560), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatButtonOk() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806775), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatFormatColumnEnablePassword() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806738), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatFormatColumnName() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806687), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatFormatColumnType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806898), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatTextBlockDescription() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806853), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText115() As String
            Return GetResourceManager().GetString(StringResources.ael(-630806812), resourceCulture)
        End Function

        Public Shared ReadOnly Property SelectCompressFormatTextBlockOption1() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630807022), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SelectCompressFormatTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806977), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText116() As String
            Return GetResourceManager().GetString(StringResources.ael(-630806945), resourceCulture)
        End Function

        Public Shared ReadOnly Property SettingCommonButtonDecision() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630806913), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText117() As String
            Return GetResourceManager().GetString(StringResources.ael(-630793827), resourceCulture)
        End Function

        Public Shared ReadOnly Property SettingCommonCheckBox7z() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793799), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxBrotli() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793765), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxBz2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793735), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxCab() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793958), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxEar() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793925), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxGz() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793900), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxJar() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793866), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLz() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630794089), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLz4() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630794063), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLzhamEs() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630794030), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxLzma() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793993), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxRar() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630794217), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText118() As String
            Return GetResourceManager().GetString(StringResources.ael(-630794192), resourceCulture)
        End Function

        Public Shared ReadOnly Property SettingCommonCheckBoxSnappy() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630794145), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTar() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630794115), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTb2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793314), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTbz() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793281), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTbz2() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793256), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTgz() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793224), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxTlz() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793447), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxtxz() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793414), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxWar() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793381), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxXz() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793356), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxZip() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793578), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonCheckBoxZstd() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793545), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText119() As String
            Return GetResourceManager().GetString(StringResources.ael(-630809126), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText120() As String
            Return GetResourceManager().GetString(StringResources.ael(-630793513), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText121() As String
            Return GetResourceManager().GetString(StringResources.ael(-630793726), resourceCulture)
        End Function

        Public Shared ReadOnly Property SettingCommonTextBlock7zType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793685), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockBrotliType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793656), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockBzip2Type() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793615), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockCabType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792805), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText122() As String
            Return GetResourceManager().GetString(StringResources.ael(-630792769), resourceCulture)
        End Function

        Public Shared ReadOnly Property SettingCommonTextBlockCautionFileRelation() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792719), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockDescription() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792927), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockGzType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792887), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLz4Type() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792850), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLzhamType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793070), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLzmaType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793036), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockLzType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792993), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockRarType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792964), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockSnappyType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793184), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockTarType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793143), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockXzType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630793107), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockZipType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792302), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SettingCommonTextBlockZstdType() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792266), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText123() As String
            Return GetResourceManager().GetString(StringResources.ael(-630792231), resourceCulture)
        End Function

        Public Shared ReadOnly Property SimpleExtractButtonCollective() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792208), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractButtonExit() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792428), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractButtonSelectExtractPath() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792394), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractButtonSimple() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792349), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractCheckBoxSendRecycle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792573), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockAddArchive() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792540), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText124() As String
            Return GetResourceManager().GetString(StringResources.ael(-630792499), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText125() As String
            Return GetResourceManager().GetString(StringResources.ael(-630792464), resourceCulture)
        End Function

        Public Shared ReadOnly Property SimpleExtractTextBlockDescription() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792673), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockExtractPath() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792633), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockFolderRestore() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630792593), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTextBlockSendRecycle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630795883), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property SimpleExtractTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630795843), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property Systemicon_SIID_ERROR() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630795820), resourceCulture)
            End Get
        End Property

        Public Shared Function GetLocalizedText126() As String
            Return GetResourceManager().GetString(StringResources.ael(-630795792), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText127() As String
            Return GetResourceManager().GetString(StringResources.ael(-630796019), resourceCulture)
        End Function

        Public Shared Function GetLocalizedText128() As String
            Return GetResourceManager().GetString(StringResources.ael(-630795990), resourceCulture)
        End Function

        Public Shared ReadOnly Property Systemicon_SIID_WARNING() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630795957), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TextReaderButtonClose() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630795931), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property TextReaderTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630796159), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowButtonClipBoardCopy() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630796133), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowButtonClose() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630796091), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowTextBlockMessage() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630796049), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property UnhandledErrorWindowTitle() As String
            Get
                Return GetResourceManager().GetString(StringResources.ael(-630796268), resourceCulture)
            End Get
        End Property
    End Class
End Namespace
