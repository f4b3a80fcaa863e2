Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Namespace App.Presentation
''' <summary>
''' Turns bound text into a Visibility: Visible when there is text, Hidden otherwise, for showing an
''' element only while a field has content.
''' </summary>
Public NotInheritable Class StringToVisibilityConverter
    Implements System.Windows.Data.IValueConverter

    ''' <summary>
    ''' The value must be a String, DBNull or Nothing, because other types get past CStr in the
    ''' outer test but then reach DirectCast, which throws InvalidCastException.
    ''' </summary>
    Public Function Convert(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        ' Null, DBNull and empty text give Hidden rather than Collapsed, so the element keeps its
        ' layout space.
        If Not IsDBNull(value) AndAlso Not String.IsNullOrEmpty(CStr(value)) Then
            If String.IsNullOrEmpty(DirectCast(value, String)) Then
                Return Visibility.Hidden
            Else
                ' Any non-empty text, even a single space, gives Visible.
                Return Visibility.Visible
            End If
        Else
            Return Visibility.Hidden
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        ' Only one-way bindings can use this converter.
        Throw New NotImplementedException
    End Function

End Class
End Namespace
