' Turns a bound message key into display text for WPF bindings by looking it up with
' XmlMessageUtil for the binding's culture. It yields an empty string instead of Nothing when no
' message is found.
Imports System.Globalization
Imports System.Windows.Data
Imports RalroRixUtil.Util

Namespace App
    Public NotInheritable Class MessageTextConverter
        Implements IValueConverter

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) _
            As Object _
            Implements IValueConverter.Convert
            Dim message = XmlMessageUtil.GetMessageAsAid(CStr(value), culture)
            Return If(message Is Nothing, String.Empty, message)
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) _
            As Object _
            Implements IValueConverter.ConvertBack
            Return "Convert back has not been implemented."
        End Function
    End Class
End Namespace
