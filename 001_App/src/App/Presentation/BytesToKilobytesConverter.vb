Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
Public NotInheritable Class BytesToKilobytesConverter
    Implements System.Windows.Data.IValueConverter

    ''' <summary>
    ''' Formats with "N0", which uses the thread's current culture and ignores the culture argument;
    ''' for example, 2048000 bytes shows as 2,000 under en-US.
    ''' </summary>
    Public Function Convert(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        Dim nsize As Long?
        ' A boxed Long or Nothing unboxes here, and Nothing gives an empty value; a boxed Integer
        ' or any other type throws InvalidCastException.
        nsize = DirectCast(value, Long?)

        If nsize.HasValue Then
            ' Rounds up, so any partial kilobyte counts. For example, 1 byte shows 1, 1025 bytes
            ' shows 2, and 0 shows 0.
            Return CLng(Math.Ceiling((nsize.Value / 1024))).ToString("N0")
        End If

        ' Null input gives Nothing, so the bound target shows no text.
        Return Nothing
    End Function

    Public Function ConvertBack(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        ' Only one-way bindings can use this converter.
        Throw New NotImplementedException()
    End Function
End Class
End Namespace
