' Turns a bound password into one asterisk per character for display, showing DBNull and empty
' values as an empty string.
Imports System
Imports System.Globalization
Imports System.Windows.Data
Imports System.Security
Imports System.Text

Namespace App
Public NotInheritable Class MaskPasswordConverter
    Implements IValueConverter

    Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert

        Dim stringValue As String

        ' DirectCast requires the value to be a String or DBNull; for example, "abc" becomes
        ' "***".
        If (Not IsDBNull(value) AndAlso Not String.IsNullOrEmpty(DirectCast(value, String))) Then

            Dim sb As New StringBuilder()

            For index As Integer = 0 To value.ToString().Length - 1
                sb.Append("*"c)
            Next

            stringValue = sb.ToString()

        Else
            stringValue = String.Empty
        End If

        Return stringValue

    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack

        ' Masked text cannot give back the password, so this returns a fixed literal and not the
        ' original value.
        Return "ConvertBack"

    End Function

End Class
End Namespace
