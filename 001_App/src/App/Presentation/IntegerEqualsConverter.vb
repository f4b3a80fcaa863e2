Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
''' <summary>
''' Returns a boxed Boolean, such as for checking an option when a bound integer matches the number
''' given as ConverterParameter.
''' </summary>
Public NotInheritable Class IntegerEqualsConverter
    Implements System.Windows.Data.IValueConverter

    ''' <summary>
    ''' True when value and parameter are equal as integers. CInt turns a null parameter into 0.
    ''' </summary>
    Public Function Convert(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        Dim currentValue As Integer = CInt(value)
        ' CInt parses a string parameter, so XAML text "2" matches a bound 2, while non-numeric
        ' text throws InvalidCastException; fractional values round half to even first, so 2.5
        ' becomes 2.
        Dim targetValue As Integer = CInt(parameter)
        If currentValue = targetValue Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        ' Binding back is unsupported, so bindings must be one-way.
        Throw New NotImplementedException
    End Function

End Class
End Namespace
