' Maps a bound Boolean to a background brush. True gives the window colour, False gives the
' system's default inactive selection highlight brush, and DBNull gives no brush.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data
Imports System.Windows.Media

Namespace App.Presentation
Public NotInheritable Class SelectionBrushConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        ' DBNull is tested first because DirectCast to Boolean would throw on it.
        If IsDBNull(value) Then
            Return Nothing
        ElseIf DirectCast(value, Boolean) Then
            Return New SolidColorBrush(SystemColors.WindowColor)
        Else
            Dim highlightKey As ResourceKey = SystemColors.InactiveSelectionHighlightBrushKey
            ' The brush comes from the key's CacheHandleForDefaultBrush property, read by
            ' reflection, rather than from a resource lookup.
            Return CType(SystemColors.InactiveSelectionHighlightBrushKey.GetType().GetProperty("CacheHandleForDefaultBrush", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(highlightKey), SolidColorBrush)
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return ResourceStrings.GetString(780153404)
    End Function

End Class
End Namespace
