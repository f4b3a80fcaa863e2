Imports System.Windows.Data
Namespace App.Presentation
''' <summary>
''' データグリッドの横幅を返す
''' </summary>
Public NotInheritable Class BoolToSizeConverter
  Implements IValueConverter
  Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As Globalization.CultureInfo) As Object Implements IValueConverter.Convert
    ' The value must be a Boolean.
    Dim ScrollBar As Boolean = DirectCast(value, Boolean)
    Dim dummyWidth As Integer = 0
    ' True gives a width of 256 and False gives 48. The width is returned as a Double, the type
    ' of the width property.
    If ScrollBar = True Then
      dummyWidth = 256
    Else
      dummyWidth = 48
    End If
    Return CDbl(dummyWidth)
  End Function

  Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As Globalization.CultureInfo) As Object Implements IValueConverter.ConvertBack
    Throw New NotImplementedException
  End Function
End Class
End Namespace
