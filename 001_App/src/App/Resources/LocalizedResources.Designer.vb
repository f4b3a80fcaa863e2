Namespace App.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public NotInheritable Class LocalizedResources

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
            MyBase.New
        End Sub

        Public Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                resourceMan = New Global.System.Resources.ResourceManager(ResourceStrings.GetString(-315331551), GetType(LocalizedResources).Assembly)
            End If
            Return resourceMan
        End Function

        Public Shared Function GetCulture() As Global.System.Globalization.CultureInfo
            Return resourceCulture
        End Function

        Public Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Sub

        Public Shared Function LocalizedText001() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331522), resourceCulture)
        End Function

        Public Shared Function LocalizedText002() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331561), resourceCulture)
        End Function

        Public Shared Function LocalizedText003() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331511), resourceCulture)
        End Function

        Public Shared Function LocalizedText004() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330650), resourceCulture)
        End Function

        Public Shared Function LocalizedText005() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330670), resourceCulture)
        End Function

        Public Shared Function LocalizedText006() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330613), resourceCulture)
        End Function

        Public Shared Function LocalizedText007() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330783), resourceCulture)
        End Function

        Public Shared Function LocalizedText008() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330791), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText009() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330691), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText010() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330725), resourceCulture)
        End Function

        Public Shared Function LocalizedText011() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330904), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText012() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330934), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText013() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330926), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText014() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330817), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText015() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330876), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText016() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315331039), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText017() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315331058), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText018() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330965), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText019() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330960), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText020() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330979), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText021() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332188), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText022() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332221), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText023() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332118), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText024() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332111), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText025() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332136), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText026() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332313), resourceCulture)
        End Function

        Public Shared Function LocalizedText027() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332339), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText028() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332245), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText029() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332233), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText030() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332260), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText031() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332423), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText032() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332473), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText033() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315332369), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText034() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332364), resourceCulture)
        End Function

        Public Shared Function LocalizedText035() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332395), resourceCulture)
        End Function

        Public Shared Function LocalizedText036() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332597), resourceCulture)
        End Function

        Public Shared Function LocalizedText037() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332586), resourceCulture)
        End Function

        Public Shared Function LocalizedText038() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332490), resourceCulture)
        End Function

        Public Shared Function LocalizedText039() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331671), resourceCulture)
        End Function

        Public Shared Function LocalizedText040() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331712), resourceCulture)
        End Function

        Public Shared Function LocalizedText041() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331609), resourceCulture)
        End Function

        Public Shared Function LocalizedText042() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331642), resourceCulture)
        End Function

        Public Shared Function LocalizedText043() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331804), resourceCulture)
        End Function

        Public Shared Function LocalizedText044() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331810), resourceCulture)
        End Function

        Public Shared Function LocalizedText045() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331727), resourceCulture)
        End Function

        Public Shared Function LocalizedText046() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331753), resourceCulture)
        End Function

        Public Shared Function LocalizedText047() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331958), resourceCulture)
        End Function

        Public Shared Function LocalizedText048() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331863), resourceCulture)
        End Function

        Public Shared Function LocalizedText049() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331901), resourceCulture)
        End Function

        Public Shared Function LocalizedText050() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332063), resourceCulture)
        End Function

        Public Shared Function LocalizedText051() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332096), resourceCulture)
        End Function

        Public Shared Function LocalizedText052() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331991), resourceCulture)
        End Function

        Public Shared Function LocalizedText053() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315331969), resourceCulture)
        End Function

        Public Shared Function LocalizedText054() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315332032), resourceCulture)
        End Function

        Public Shared Function LocalizedText055() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315329105), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText056() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329103), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText057() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329123), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText058() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329031), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText059() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329083), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText060() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329244), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText061() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315329275), resourceCulture)
        End Function

        Public Shared Function LocalizedText062() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315329157), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText063() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329186), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText064() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329351), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText065() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329383), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText066() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329286), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText067() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329339), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText068() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329499), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText069() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329531), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText070() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329433), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText071() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329462), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage01() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329453), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage02() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328607), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function LocalizedImage03() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328587), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared Function LocalizedText072() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328613), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText073() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328544), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText074() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328566), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedImage04() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328554), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage05() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328707), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage06() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328766), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText075() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328661), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage07() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328643), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText076() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328673), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedImage08() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328858), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared Function LocalizedImage09() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328885), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property LocalizedText077() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328867), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText078() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328775), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage10() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328817), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage11() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328815), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function LocalizedImage12() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328964), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property LocalizedImage13() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329020), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage14() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315328919), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function LocalizedText079() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328909), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText080() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328953), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage15() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330130), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText081() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330121), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage16() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330145), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText082() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330073), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText083() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330098), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText084() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330095), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText085() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330266), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText086() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330252), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage17() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330274), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText087() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330205), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage18() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330229), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function LocalizedImage19() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330210), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared Function LocalizedImage20() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330395), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared Function LocalizedText088() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330378), resourceCulture)
        End Function

        Public Shared Function LocalizedImage21() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330401), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property LocalizedText089() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330324), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedImage22() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330314), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property LocalizedText090() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330368), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedImage23() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330345), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared Function LocalizedText091() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315330501), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedImage24() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330547), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText092() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330544), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedImage25() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330438), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property LocalizedText093() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330485), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage26() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315330467), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage27() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329630), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText094() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329616), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText095() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315329639), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedImage28() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329560), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText096() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329549), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedImage29() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329593), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared Function LocalizedText097() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315329751), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedImage30() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329741), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage31() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329765), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage32() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329683), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage33() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329680), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedImage34() As Global.System.Drawing.Bitmap
            Get
                Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329698), resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Public Shared Function LocalizedImage35() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329887), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared Function LocalizedImage36() As Global.System.Drawing.Bitmap
            Return CType(GetResourceManager().GetObject(ResourceStrings.GetString(-315329867), resourceCulture), Global.System.Drawing.Bitmap)
        End Function

        Public Shared ReadOnly Property LocalizedText098() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329895), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText099() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329821), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText100() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329846), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText101() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315330007), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText102() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329996), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText103() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329949), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText104() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315329953), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText105() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327067), resourceCulture)
        End Function

        Public Shared Function LocalizedText106() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327093), resourceCulture)
        End Function

        Public Shared Function LocalizedText107() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327085), resourceCulture)
        End Function

        Public Shared Function LocalizedText108() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315326981), resourceCulture)
        End Function

        Public Shared Function LocalizedText109() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327040), resourceCulture)
        End Function

        Public Shared Function LocalizedText110() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327191), resourceCulture)
        End Function

        Public Shared Function LocalizedText111() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327224), resourceCulture)
        End Function

        Public Shared Function LocalizedText112() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327209), resourceCulture)
        End Function

        Public Shared Function LocalizedText113() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327117), resourceCulture)
        End Function

        Public Shared Function LocalizedText114() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327150), resourceCulture)
        End Function

        Public Shared Function LocalizedText115() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327300), resourceCulture)
        End Function

        Public Shared Function LocalizedText116() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327335), resourceCulture)
        End Function

        Public Shared Function LocalizedText117() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327258), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText118() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327287), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText119() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327267), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText120() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327456), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText121() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327477), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText122() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327458), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText123() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327391), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText124() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327372), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText125() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327393), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText126() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326557), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText127() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326537), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText128() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326565), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText129() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326481), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText130() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326477), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText131() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326521), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText132() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326677), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText133() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315326657), resourceCulture)
        End Function

        Public Shared Function LocalizedText134() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315326713), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText135() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326616), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText136() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326607), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText137() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326630), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText138() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326813), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText139() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326796), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText140() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326829), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText141() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326727), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText142() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326777), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText143() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326930), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText144() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326923), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText145() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326948), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText146() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326853), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText147() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315326910), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText148() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328087), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText149() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328080), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText150() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328097), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText151() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328006), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText152() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328059), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText153() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328224), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText154() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328253), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText155() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328146), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText156() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328183), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText157() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315328341), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText158() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328384), resourceCulture)
        End Function

        Public Shared Function LocalizedText159() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328262), resourceCulture)
        End Function

        Public Shared Function LocalizedText160() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315334395), resourceCulture)
        End Function

        Public Shared Function LocalizedText161() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315333954), resourceCulture)
        End Function

        Public Shared Function LocalizedText162() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315334473), resourceCulture)
        End Function

        Public Shared Function LocalizedText163() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315333934), resourceCulture)
        End Function

        Public Shared Function LocalizedText164() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328304), resourceCulture)
        End Function

        Public Shared Function LocalizedText165() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315334124), resourceCulture)
        End Function

        Public Shared Function LocalizedText166() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328501), resourceCulture)
        End Function

        Public Shared Function LocalizedText167() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328413), resourceCulture)
        End Function

        Public Shared Function LocalizedText168() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315328421), resourceCulture)
        End Function

        Public Shared Function LocalizedText169() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327555), resourceCulture)
        End Function

        Public Shared Function LocalizedText170() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327509), resourceCulture)
        End Function

        Public Shared Function LocalizedText171() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327538), resourceCulture)
        End Function

        Public Shared Function LocalizedText172() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327707), resourceCulture)
        End Function

        Public Shared Function LocalizedText173() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327726), resourceCulture)
        End Function

        Public Shared Function LocalizedText174() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315327665), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText175() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327838), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText176() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327869), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText177() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327773), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText178() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327805), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText179() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327956), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText180() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327987), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText181() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327890), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText182() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315327921), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText183() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341400), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText184() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341431), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText185() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341334), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText186() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315341365), resourceCulture)
        End Function

        Public Shared Function LocalizedText187() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315341356), resourceCulture)
        End Function

        Public Shared Function LocalizedText188() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315341515), resourceCulture)
        End Function

        Public Shared Function LocalizedText189() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315341546), resourceCulture)
        End Function

        Public Shared Function LocalizedText190() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315341449), resourceCulture)
        End Function

        Public Shared Function LocalizedText191() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315341655), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText192() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341691), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText193() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341596), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText194() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341605), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText195() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341767), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText196() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341793), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText197() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341709), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText198() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341737), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText199() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340917), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText200() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340823), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText201() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340851), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText202() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341023), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText203() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341051), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText204() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340933), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText205() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340961), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText206() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341133), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText207() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341161), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText208() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341067), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText209() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341269), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText210() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341303), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText211() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341201), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText212() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341235), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText213() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342429), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText214() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342462), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText215() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342361), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText216() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342396), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText217() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342535), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText218() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342562), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText219() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342468), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText220() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342510), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText221() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342671), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText222() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342704), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText223() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342601), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText224() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342634), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText225() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342795), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText226() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342742), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText227() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342769), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText228() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341908), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText229() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341949), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText230() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341856), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText231() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341883), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText232() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342022), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText233() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342055), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText234() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341954), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText235() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315341997), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText236() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342159), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText237() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342186), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText238() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342133), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText239() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342296), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText240() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342323), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText241() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342238), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText242() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315342265), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText243() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339356), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText244() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339367), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText245() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339266), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText246() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339309), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText247() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339471), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText248() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339498), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText249() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339445), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText250() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339608), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText251() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339635), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText252() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339550), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText253() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339584), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText254() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339738), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText255() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339772), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText256() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339654), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText257() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339688), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText258() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338818), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText259() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338852), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText260() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315338762), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText261() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338968), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText262() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339000), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText263() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338897), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText264() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338929), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText265() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339089), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText266() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339121), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText267() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339025), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText268() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339057), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText269() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339217), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText270() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339249), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText271() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315339153), resourceCulture)
        End Function

        Public Shared Function LocalizedText272() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315339185), resourceCulture)
        End Function

        Public Shared Function LocalizedText273() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315340369), resourceCulture)
        End Function

        Public Shared Function LocalizedText274() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315340401), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText275() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340305), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText276() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340339), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText277() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340510), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText278() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340537), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText279() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340444), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText280() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340455), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText281() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340610), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText282() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340653), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText283() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340559), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText284() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340587), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText285() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315340791), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText286() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340691), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText287() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340735), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText288() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339865), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText289() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339899), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText290() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339781), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText291() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339815), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText292() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339971), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText293() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340015), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText294() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315339915), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText295() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340117), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText296() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340145), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText297() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340061), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText298() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340089), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText299() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340251), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText300() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340263), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText301() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340163), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText302() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315340207), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText303() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337289), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText304() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337324), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText305() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337271), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText306() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337426), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText307() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337469), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText308() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337376), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText309() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337403), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText310() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337542), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText311() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337569), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText312() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315337488), resourceCulture)
        End Function

        Public Shared Function LocalizedText313() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315337520), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText314() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337720), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText315() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337618), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText316() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337652), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText317() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336798), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText318() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336832), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText319() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336730), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText320() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336764), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText321() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336902), resourceCulture)
        End Function

        Public Shared Function LocalizedText322() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336936), resourceCulture)
        End Function

        Public Shared Function LocalizedText323() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336834), resourceCulture)
        End Function

        Public Shared Function LocalizedText324() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336868), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText325() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337038), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText326() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337066), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText327() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337014), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText328() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337171), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText329() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337210), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText330() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337089), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText331() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337136), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText332() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338357), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText333() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338258), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText334() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338303), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText335() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338460), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText336() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338465), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText337() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338382), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText338() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338411), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText339() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338616), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText340() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338516), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText341() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338554), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText342() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338696), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText343() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338734), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText344() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338634), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText345() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337814), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText346() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337842), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText347() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337758), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText348() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337786), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText349() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337926), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText350() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337956), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText351() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315337866), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText352() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338072), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText353() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338100), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText354() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338010), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText355() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338024), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText356() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338190), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText357() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338219), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText358() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315338168), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText359() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335261), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText360() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335290), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText361() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335175), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText362() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335204), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText363() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335369), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText364() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335314), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText365() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335348), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText366() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335339), resourceCulture)
        End Function

        Public Shared Function LocalizedText367() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335543), resourceCulture)
        End Function

        Public Shared Function LocalizedText368() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335444), resourceCulture)
        End Function

        Public Shared Function LocalizedText369() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335488), resourceCulture)
        End Function

        Public Shared Function LocalizedText370() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335644), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText371() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335673), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText372() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335578), resourceCulture)
        End Function

        Public Shared Function LocalizedText373() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335610), resourceCulture)
        End Function

        Public Shared Function LocalizedText374() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315334748), resourceCulture)
        End Function

        Public Shared Function LocalizedText375() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315334760), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText376() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315334670), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText377() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315334869), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText378() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315334900), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText379() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315334811), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText380() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315334818), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText381() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315334985), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText382() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315334936), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText383() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315334976), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText384() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335109), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText385() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335138), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText386() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335055), resourceCulture)
        End Function

        Public Shared Function LocalizedText387() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335087), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText388() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336311), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText389() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336223), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText390() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336239), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText391() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336438), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText392() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336325), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText393() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336355), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText394() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336565), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText395() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336555), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText396() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336458), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText397() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336482), resourceCulture)
        End Function

        Public Shared Function LocalizedText398() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336643), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText399() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336675), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText400() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336590), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText401() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336622), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText402() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335758), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText403() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335778), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText404() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335694), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText405() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335719), resourceCulture)
        End Function

        Public Shared Function LocalizedText406() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315335877), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText407() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335929), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText408() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335835), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText409() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335867), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText410() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336030), resourceCulture)
        End Function

        Public Shared Function LocalizedText411() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315336055), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText412() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336036), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText413() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315335947), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText414() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336150), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText415() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336163), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText416() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315336118), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText417() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349593), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText418() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315349616), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText419() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349554), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText420() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349701), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText421() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315349733), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText422() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349637), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText423() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315349671), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText424() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349851), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText425() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349881), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText426() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349787), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText427() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349818), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText428() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349977), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText429() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350016), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText430() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349918), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText431() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349949), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText432() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349075), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText433() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349106), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText434() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349021), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText435() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349053), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText436() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315349204), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText437() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349221), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText438() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349127), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText439() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349158), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText440() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349317), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText441() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349372), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText442() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349276), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText443() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349307), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText444() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349466), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText445() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349497), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText446() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349408), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText447() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315349438), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText448() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350621), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText449() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315334158), resourceCulture)
        End Function

        Public Shared Function LocalizedText450() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315350653), resourceCulture)
        End Function

        Public Shared Function LocalizedText451() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315350530), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText452() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350569), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText453() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350732), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText454() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350675), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText455() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350713), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText456() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315350853), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText457() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350803), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText458() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350819), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText459() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350987), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText460() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350934), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText461() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350962), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText462() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350112), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText463() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350117), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText464() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350024), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText465() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350052), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText466() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350219), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText467() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350167), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText468() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350194), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText469() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350366), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText470() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315350395), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText471() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350292), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText472() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350336), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText473() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350494), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText474() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350497), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText475() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350401), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText476() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315350448), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText477() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315347575), resourceCulture)
        End Function

        Public Shared Function LocalizedText478() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315347476), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText479() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347493), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText480() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347661), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText481() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347605), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText482() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347647), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText483() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347783), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText484() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347840), resourceCulture)
            End Get
        End Property

        Public Shared Function LocalizedText485() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315347732), resourceCulture)
        End Function

        Public Shared Function LocalizedText486() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315347767), resourceCulture)
        End Function

        Public Shared Function LocalizedText487() As String
            Return GetResourceManager().GetString(ResourceStrings.GetString(-315347754), resourceCulture)
        End Function

        Public Shared ReadOnly Property LocalizedText488() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347913), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText489() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347951), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText490() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347843), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText491() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347897), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText492() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347023), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText493() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315346965), resourceCulture)
            End Get
        End Property

        Public Shared ReadOnly Property LocalizedText494() As String
            Get
                Return GetResourceManager().GetString(ResourceStrings.GetString(-315347008), resourceCulture)
            End Get
        End Property
    End Class
End Namespace
