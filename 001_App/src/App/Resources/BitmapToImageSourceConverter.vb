' Lets WPF bindings display a System.Drawing.Bitmap by converting it through
' NativeMethods.GetImageSource.
Namespace App.Resources
    ''' <summary>
    ''' 指定されたBitmapをImageSourceに変換します。
    ''' </summary>
    Public NotInheritable Class BitmapToImageSourceConverter
        Implements System.Windows.Data.IValueConverter

#Region "Convert"

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
            ' DirectCast requires the bound value to be a Bitmap or Nothing; any other type throws
            ' InvalidCastException.
            Return RalroRixUtil.Util.NativeMethods.GetImageSource(DirectCast(value, System.Drawing.Bitmap))
        End Function

#End Region

#Region "ConvertBack"

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
            Return ""
        End Function

#End Region

    End Class
End Namespace
