' Maps a log entry's level to an icon for WPF bindings. Info, Caution, Warn and Fatal each get
' their own image from ImageDictionary through NativeMethods.GetImageSource, and every other level
' shares one fallback image. Conversion works one way only, because ConvertBack throws.
Imports System.Globalization
Imports System.Windows.Data
Imports System.Windows.Media
Imports RalroRixUtil.Util
Imports RalroRixUtil.Model

Namespace App.Resources
    Public NotInheritable Class LogLevelImageConverter
        Implements IValueConverter

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            Dim imageSource As ImageSource = Nothing
            ' The bound value must be a LogModel.LogReadPosition, because a value of any other
            ' type makes this cast throw.
            Dim level = CType(value, LogModel.LogReadPosition).Level
            Select Case level
                Case LogModel.LogConstant.LogLevel.Info
                    imageSource = NativeMethods.GetImageSource(ImageDictionary.LocalizedImage32)
                Case LogModel.LogConstant.LogLevel.Caution
                    imageSource = NativeMethods.GetImageSource(ImageDictionary.LocalizedImage30)
                Case LogModel.LogConstant.LogLevel.Warn
                    imageSource = NativeMethods.GetImageSource(ImageDictionary.LocalizedImage34)
                Case LogModel.LogConstant.LogLevel.Fatal
                    imageSource = NativeMethods.GetImageSource(ImageDictionary.LocalizedImage31)
                ' Any level not matched by the cases above gets this shared fallback image.
                Case Else
                    imageSource = NativeMethods.GetImageSource(ImageDictionary.LocalizedImage33)
            End Select
            Return imageSource
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            ' Bindings that use this converter must not write back to the source, because
            ' ConvertBack always throws.
            Throw New NotImplementedException()
        End Function

    End Class
End Namespace
