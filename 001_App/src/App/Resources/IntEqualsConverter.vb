' Returns a boxed Boolean telling whether the bound value and the converter parameter are the same
' integer.
Imports System.Globalization
Imports System.Windows.Data

Namespace App.Resources
    '''<summary>
    ''' 値とパラメーターの整数が等しいかどうかを返すコンバーターです。
    '''</summary>
    Public NotInheritable Class IntEqualsConverter
        Implements IValueConverter

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            ' CInt converts strings, so the XAML text parameter "3" equals the value 3. Doubles
            ' are rounded with banker's rounding, so 2.5 becomes 2, and Nothing becomes 0.
            Dim intValue As Integer = CInt(value)
            Dim result As Object
            Dim intParameter As Integer = CInt(parameter)

            If intValue = intParameter Then
                result = True
            Else
                result = False
            End If
            Return result
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            Throw New NotImplementedException
        End Function

    End Class
End Namespace
