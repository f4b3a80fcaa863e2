' Converts a format id from a binding into that format's dcName, looked up in the shared dataset
' from DataSetUtil.GetDataSet; only one-way binding is supported.
Imports System
Imports System.Globalization
Imports System.Windows.Data
Imports System.Security
Imports RalroRixUtil.Util

Namespace App
Public NotInheritable Class FormatNameConverter
    Implements IValueConverter

    Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert

        Dim valueString As String
        Dim idValue As Integer
        Dim formatValue As String
        Dim result As Integer = 0

        valueString = CStr(value)
        ' Values whose text is not an integer, such as "abc", give an empty string instead of a
        ' lookup.
        If Not (Integer.TryParse(valueString, result)) Then
            Return String.Empty
        End If

        ' Without a converter parameter, id 0 means no format and shows as empty; passing any
        ' parameter lets 0 be looked up like other ids.
        If parameter Is Nothing Then
            If CInt(value) = 0 Then
                Return String.Empty
            End If
        End If

        idValue = CInt(value)
        ' The id must exist in dtFormat; for example, "3" returns the dcName of format row 3.
        formatValue = DataSetUtil.GetDataSet.dtFormat.FindBydcValue(idValue).dcName

        Return formatValue

    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack

        Throw New NotSupportedException()

    End Function

End Class
End Namespace
