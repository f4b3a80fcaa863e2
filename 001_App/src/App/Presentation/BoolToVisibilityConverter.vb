' Maps a Boolean binding to Visibility. True gives Visible. False gives Collapsed only when the
' converter parameter matches a string from ResourceKeys, and Hidden otherwise, so by default the
' element still takes up layout space.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Namespace App.Presentation
Public NotInheritable Class BoolToVisibilityConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        If CType(value, Boolean) Then
            Return Visibility.Visible
        ElseIf ResourceKeys.GetString(780153378).Equals(parameter) Then
            Return Visibility.Collapsed
        Else
            Return Visibility.Hidden
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function
End Class
End Namespace
