' Stand-in for the app store's licence service (not to be had here). It always answers "not licensed"
' (unpaid); only a test's own call (SetLicenseForTest, visible to the test assembly alone) may set it
' otherwise. Linked into 003_RalroRixUtil as RalroRixUtil.Util.StoreLicenseUtil.
Namespace Util
    Public NotInheritable Class StoreLicenseUtil

        Public Enum AppType
            StoreAppLicenseOk
            StoreApppLicenseNg
        End Enum

        Private Shared _license As AppType = AppType.StoreApppLicenseNg

        ''' <summary>ストアのライセンスの有無</summary>
        Public Shared Function GetHasLicense() As AppType
            Return _license
        End Function

        Friend Shared Sub SetLicenseForTest(license As AppType)
            _license = license
        End Sub

    End Class
End Namespace
