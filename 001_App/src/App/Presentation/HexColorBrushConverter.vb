' When the bound Boolean is True, builds a solid brush from a hex colour passed as the converter
' parameter. Otherwise it returns the system's cached default brush for inactive captions, read
' through reflection.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data
Imports System.Windows.Media

Namespace App.Presentation
Public NotInheritable Class HexColorBrushConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Dim isActive As Boolean = CBool(value)
        ' The parameter must hold at least six hex digits in RRGGBB order with no leading '#'. For
        ' example, "FF8000" gives red 255, green 128 and blue 0.
        Dim redHex As String = CStr(parameter).Substring(0, 2)
        Dim greenHex As String = CStr(parameter).Substring(2, 2)
        Dim blueHex As String = CStr(parameter).Substring(4, 2)

        Dim red As Integer = System.Convert.ToInt32(redHex, 16)
        Dim green As Integer = System.Convert.ToInt32(greenHex, 16)
        Dim blue As Integer = System.Convert.ToInt32(blueHex, 16)

        If isActive Then
            Return New SolidColorBrush(Color.FromRgb(CByte(red), CByte(green), CByte(blue)))
        Else
            Dim captionKey As ResourceKey = SystemColors.InactiveCaptionBrushKey
            ' The CacheHandleForDefaultBrush property is found on the key's runtime type and read
            ' from the caption key, so the returned brush is the inactive-caption one.
            Return CType(SystemColors.InactiveSelectionHighlightBrushKey.GetType().GetProperty("CacheHandleForDefaultBrush", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(captionKey), SolidColorBrush)
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function

End Class
End Namespace
