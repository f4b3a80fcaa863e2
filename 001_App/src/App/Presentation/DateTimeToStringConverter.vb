' Formats a nullable date for display as month/day and time, and an empty value gives Nothing so
' the binding shows nothing.
Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
  Public NotInheritable Class DateTimeToStringConverter
    Implements IValueConverter

#Region "*** Convert ***"
    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
      Dim datetime As Date? = CType(value, Date?)

      If datetime.HasValue Then
        ' hh is a 12-hour clock with no AM/PM marker, so 14:05 shows as 02:05, and '/' becomes the
        ' current culture's date separator rather than that of the culture argument.
        Return datetime.Value.ToString("MM/dd hh:mm")

      Else
        Return Nothing
      End If

    End Function


    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
      Throw New NotImplementedException()
    End Function
#End Region

  End Class
End Namespace
