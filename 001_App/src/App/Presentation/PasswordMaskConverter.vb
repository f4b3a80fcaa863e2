' Shows a password as asterisks. DBNull, Nothing or an empty string gives an empty string. Any
' other value gives one "*" per character, so "abc" becomes "***". DirectCast requires the value
' to already be a String.
Imports System.Globalization
Imports System.Text
Imports System.Windows.Data

Namespace App.Presentation
Public NotInheritable Class PasswordMaskConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        If IsDBNull(value) _
                        OrElse String.IsNullOrEmpty(DirectCast(value, String)) Then
            Return String.Empty
        Else
            Dim sb As New StringBuilder
            For index = 0 To value.ToString.Length - 1
                sb.Append("*"c)
            Next
            Return sb.ToString
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return ResourceKeys.GetString(780153355)
    End Function
End Class
End Namespace
