' A one-way binding converter that returns False once the bound integer reaches the threshold
' given as the parameter, and True below it.
Imports System.Globalization
Imports System.Windows.Data

Namespace RalroRixSingle
Public NotInheritable Class GreaterVisibleConverter
  Implements IValueConverter
  Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
    ' The parameter, often an XAML string, is parsed by CInt: value 5 with parameter "5" gives
    ' False, and 4 gives True.
    If CInt(value) >= CInt(parameter) Then
      Return False
    Else
      Return True
    End If
  End Function

  Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
    Throw New NotImplementedException()
  End Function

End Class
End Namespace
