Imports RalroRixUtil.Model

Namespace Util
    ''' <summary>
    ''' 使用しているコンポーネントのライセンス(バージョン情報画面の一覧)
    ''' </summary>
    Public Class LicenseUtil

        ''' <summary>
        ''' Builds a new list on each call, so a caller can change what it gets without affecting
        ''' later calls; the entries are fixed in code.
        ''' </summary>
        Public Shared Function GetComponentsLicenses() As IEnumerable(Of SoftwareLicenseModel)
            Return New List(Of SoftwareLicenseModel) From {
                New SoftwareLicenseModel("SharpCompress", "MIT License", "Copyright (c) 2014 Adam Hathcock", "https://github.com/adamhathcock/sharpcompress/blob/master/LICENSE.txt"),
                New SoftwareLicenseModel("DotNetZip", "Microsoft Public License (Ms-PL)", "Copyright (c) 2006-2011 Dino Chiesa", "https://github.com/haf/DotNetZip.Semverd/blob/master/LICENSE"),
                New SoftwareLicenseModel("DiscUtils", "MIT License", "Copyright (c) 2008-2011 Kenneth Bell, 2016 Quamotion and contributors", "https://github.com/DiscUtils/DiscUtils/blob/develop/LICENSE.txt"),
                New SoftwareLicenseModel("K4os.Compression.LZ4", "MIT License", "Copyright (c) 2017 Milosz Krajewski", "https://github.com/MiloszKrajewski/K4os.Compression.LZ4/blob/master/LICENSE"),
                New SoftwareLicenseModel("Snappier", "BSD 3-Clause License", "Copyright (c) 2011 Google Inc., 2021 Brant Burnett", "https://github.com/brantburnett/Snappier/blob/main/COPYING.txt"),
                New SoftwareLicenseModel("ZstdSharp", "MIT License", "Copyright (c) 2021 Oleg Stepanischev", "https://github.com/oleg-st/ZstdSharp/blob/master/LICENSE")
            }
        End Function

    End Class
End Namespace
