' Turns a bound message id into the localized message text for the given culture. The conversion
' is one way: a missing message shows as an empty string, and ConvertBack does not recover the id.
Imports System.Globalization
Imports System.Windows.Data
Imports RalroRixUtil.Util

Namespace App.Presentation
Public NotInheritable Class MessageIdConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Dim result As Object
        Dim message As String = XmlMessageUtil.GetMessageAsAid(CStr(value), culture)
        ' A binding target gets an empty string instead of Nothing when the id has no message.
        If message Is Nothing Then
            result = String.Empty
        Else
            result = message
        End If
        Return result
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        ' Always returns an empty string, whatever value comes back from the target.
        Return ""
    End Function
End Class
End Namespace
