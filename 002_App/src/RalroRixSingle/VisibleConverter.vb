' A one-way binding converter that maps a Boolean to Visibility; because ConvertBack throws,
' bindings that use it must not write back.
Imports System.Globalization
Imports System.Windows.Data

Namespace RalroRixSingle
Public NotInheritable Class VisibleConverter
  Implements IValueConverter
  Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
    ' A false value gives Collapsed, not Hidden, so the element gives up its layout space; a null
    ' value also converts to False.
    If CBool(value) Then
      Return Windows.Visibility.Visible
    Else
      Return Windows.Visibility.Collapsed
    End If
  End Function

  Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
    Throw New NotImplementedException()
  End Function

End Class
End Namespace
