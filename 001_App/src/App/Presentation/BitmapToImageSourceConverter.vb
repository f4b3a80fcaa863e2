' Lets WPF bindings show a System.Drawing.Bitmap as an image, and it only works one way, from
' bitmap to image source.
Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
  ''' <summary>
  ''' The image-source conversion is left to NativeMethods.GetImageSource.
  ''' </summary>
  Public NotInheritable Class BitmapToImageSourceConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
      ' CType throws if the bound value is not a Bitmap, while Nothing is passed on unchanged.
      Dim b = CType(value, Drawing.Bitmap)
      Return RalroRixUtil.Util.NativeMethods.GetImageSource(b)
    End Function


    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
      ' Writing back always gives an empty string, not a bitmap.
      Return ""
    End Function


  End Class
End Namespace
