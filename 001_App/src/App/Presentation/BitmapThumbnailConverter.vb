' Turns a bound image into a 64 by 64 WPF image source. The value is copied into a Bitmap, shrunk
' with GetThumbnailImage and passed to NativeMethods.GetImageSource. Width and height are both
' fixed at 64, so a non-square image is stretched into a square rather than letterboxed.
Imports System.Globalization
Imports System.Drawing
Imports System.Windows.Data

Namespace App.Presentation
Public NotInheritable Class BitmapThumbnailConverter
	Implements IValueConverter

	Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert

		Dim callback As New Drawing.Image.GetThumbnailImageAbort(
			Function()
				Return True
			End Function)

		Dim bmp As New Bitmap(CType(value, Image))
		Return RalroRixUtil.Util.NativeMethods.GetImageSource(New Bitmap(CType(bmp.GetThumbnailImage(64, 64, callback, IntPtr.Zero), Image)))
	End Function
	Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
		Return ResourceKeys.GetString(780153565)
	End Function
End Class
End Namespace
