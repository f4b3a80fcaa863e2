' Maps a Boolean binding to an opacity so that items render faded when the value is False.
Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
  Public NotInheritable Class BoolToOpacityConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
      ' DirectCast needs a real Boolean, and Nothing unboxes to False, so a missing value also
      ' gives 0.3.
      If DirectCast(value, Boolean) Then
        Return 1.0

      Else
        Return 0.3
      End If

    End Function


    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
      Throw New NotImplementedException()
    End Function

  End Class
End Namespace
