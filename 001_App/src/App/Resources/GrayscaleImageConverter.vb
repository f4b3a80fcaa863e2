' Multi-value converter that returns the image in values(0) unchanged when the flag in values(1)
' is True, and a grayscale copy of it otherwise. The reverse direction throws
' NotSupportedException.
Imports System.Windows.Data
Imports System.Globalization
Imports System.Windows.Media
Namespace App.Resources
''' <summary>
'''  CSスパム、二重登録スパムデータフラグチェック時グレー表示する計算を行うコンバータ
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class GrayscaleImageConverter
    Implements IMultiValueConverter


    Public Function Convert(
        ByVal values As Object(),
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo
    ) As Object Implements IMultiValueConverter.Convert

        ' The binding must supply the image first and the flag second. CBool also converts values
        ' such as the string "True".
        Dim flag As Boolean = CBool(values(1))
        Dim result As Object
        Dim source As ImageSource = CType(values(0), ImageSource)

        If (Not flag) Then


            Dim fcb As System.Windows.Media.Imaging.FormatConvertedBitmap
            fcb = New System.Windows.Media.Imaging.FormatConvertedBitmap()
            fcb.BeginInit()
            ' The CType needs a BitmapSource, so another ImageSource such as a DrawingImage throws
            ' InvalidCastException.
            fcb.Source = CType(source, System.Windows.Media.Imaging.BitmapSource)
            ' BeginInit and EndInit bracket the setup, so the conversion to Gray32Float runs once
            ' both Source and DestinationFormat are set.
            fcb.DestinationFormat = PixelFormats.Gray32Float
            fcb.EndInit()
            result = fcb
         Else
            result = source
        End If

        Return result

         
    End Function

    Public Function ConvertBack(
        ByVal value As Object,
        ByVal targetTypes As Type(),
        ByVal parameter As Object,
        ByVal culture As CultureInfo
    ) As Object() Implements IMultiValueConverter.ConvertBack
        Throw New System.NotSupportedException()
    End Function


End Class
End Namespace
