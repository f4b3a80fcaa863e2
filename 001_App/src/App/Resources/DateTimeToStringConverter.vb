' WPF binding converter that formats a nullable Date with a pattern read from ResourceStrings and
' passes Nothing through as Nothing. The reverse direction throws NotSupportedException.
Imports System.Windows.Data
Imports System.Globalization

Namespace App.Resources
Public NotInheritable Class DateTimeToStringConverter
    Implements IValueConverter

    Public Function Convert(
        ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo
    ) As Object Implements IValueConverter.Convert

        Dim result As Object
        ' DirectCast to Date? accepts a boxed Date or Nothing. A value of any other type throws
        ' InvalidCastException.
        Dim dateValue As Date? = DirectCast(value, Date?)

        If (dateValue.HasValue) Then

            result = dateValue.Value.ToString(ResourceStrings.GetString(-315348364))

        Else

            result = Nothing

        End If

        Return result

    End Function

    Public Function ConvertBack(
        ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo
    ) As Object Implements IValueConverter.ConvertBack
        Throw New System.NotSupportedException()
    End Function

End Class
End Namespace
