' Turns a numeric code into its display name. The value is read as a String. Text that is not an
' integer, or the value 0, yields an empty string. Otherwise the number is looked up with
' FindBydcValue in CodeCatalog's getDensyaMap, and its dcName is returned. For example, "12"
' becomes FindBydcValue(12).dcName, while "abc" becomes an empty string.
Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
Public NotInheritable Class ValueToNameConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Dim vs As String = CType(value, String)
        Dim i As Integer = 0
        If Integer.TryParse(vs, i) = False Then
            Return String.Empty
        End If

        If CType(value, Integer) = 0 Then
            Return String.Empty
        End If

        Dim index As Integer = CType(value, Integer)
        Return CodeCatalog.GetIntanse().getDensyaMap().FindBydcValue(index).dcName
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function
End Class
End Namespace
