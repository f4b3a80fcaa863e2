' Maps a Boolean detail flag to a Double: 1.0 when true and 0.3 when false. The result is a plain
' number, not a FontWeight value.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data
Namespace App.Resources
    '''<summary>
    '''詳細フラグが真の場合は1.0を、偽の場合は0.3を返すコンバーターです。
    '''</summary>
    Public NotInheritable Class DetailsFlagToFontWeightConverter
        Implements IValueConverter

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            ' DirectCast does no conversion, so a string such as "True" throws
            ' InvalidCastException instead of being parsed.
            Dim isDetail As Boolean = DirectCast(value, Boolean)
            Dim result As Object

            If isDetail Then
                result = 1.0
            Else
                result = 0.3
            End If
            Return result
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            Throw New NotImplementedException
        End Function

    End Class
End Namespace
