' Turns a System.Drawing Bitmap into a square WPF thumbnail for data binding. The edge length
' comes from the screen's vertical DPI and from an optional converter parameter naming an IconSize
' member. Convert reads the DPI, makes a GDI+ thumbnail, copies it into a new Bitmap and hands
' that to NativeMethods.GetImageSource. ConvertBack always throws, so bindings must be one-way.
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Data
Imports RalroRixUtil.Util

Public NotInheritable Class BitmapThumbnailConverter
    Implements IValueConverter

    Enum IconSize
        Large
        Small = 10
    End Enum

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert

        Dim bitmapL As Bitmap = CType(value, Bitmap)
        Dim kind As IconSize = IconSize.Large

        If Not String.IsNullOrEmpty(DirectCast(parameter, String)) Then
            ' The parameter must spell a field name exactly, "Large" or "Small". Any other text
            ' finds no field, so GetValue is called on Nothing and fails.
            kind = CType(GetType(IconSize).GetField(parameter.ToString()).GetValue(Nothing), IconSize)
        End If

        Dim size As Integer = 0
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            If kind = IconSize.Large Then
                ' DpiY must match exactly. For example, 120 gives 200 px. Any other reading, such
                ' as 108 or 192, falls to Case Else and gives 320.
                Select Case g.DpiY
                    Case 96
                        size = 160
                    Case 120
                        size = 200
                    Case 144
                        size = 240
                    Case Else
                        size = 320
                End Select
            Else
                Select Case g.DpiY
                    Case 96
                        size = 80
                    Case 120
                        size = 100
                    Case 144
                        size = 120
                    Case Else
                        size = 160
                End Select
            End If
        End Using

        ' Equal width and height stretch a non-square source to a square. The callback and data
        ' arguments are passed empty.
        Using thumb As Image = bitmapL.GetThumbnailImage(size, size, Nothing, IntPtr.Zero)
            Using copy As New Bitmap(thumb)
                ' Both Using blocks dispose their images only after GetImageSource returns.
                Return NativeMethods.GetImageSource(copy)
            End Using
        End Using

    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function

End Class
