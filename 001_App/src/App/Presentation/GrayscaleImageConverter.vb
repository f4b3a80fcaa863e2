' Shows an image unchanged when its enabled flag is True and as a grayscale copy otherwise. The
' first bound value is the image and the second is the flag.
Imports System.Globalization
Imports System.Windows.Data
Imports System.Windows.Media
Imports System.Windows.Media.Imaging

Namespace App.Presentation
Public NotInheritable Class GrayscaleImageConverter
    Implements IMultiValueConverter

    Public Function Convert(values As Object(), targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IMultiValueConverter.Convert
        Dim isEnabled As Boolean = CBool(values(1))
        Dim source As ImageSource = DirectCast(values(0), ImageSource)
        If Not isEnabled Then
            ' FormatConvertedBitmap applies its settings only between BeginInit and EndInit. The
            ' source must be a BitmapSource for the cast to succeed.
            Dim grayBitmap As New FormatConvertedBitmap()
            grayBitmap.BeginInit()
            grayBitmap.Source = DirectCast(source, BitmapSource)
            grayBitmap.DestinationFormat = PixelFormats.Gray32Float
            grayBitmap.EndInit()
            Return grayBitmap
        Else
            Return source
        End If
    End Function

    Public Function ConvertBack(value As Object, targetTypes As Type(), parameter As Object, culture As CultureInfo) As Object() Implements IMultiValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function

End Class
End Namespace
