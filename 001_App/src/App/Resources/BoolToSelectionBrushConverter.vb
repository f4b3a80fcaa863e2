Imports System.Windows.Media


Namespace App.Resources

    Public NotInheritable Class BoolToSelectionBrushConverter
        Implements System.Windows.Data.IValueConverter

#Region "Convert"

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
            ' Only DBNull yields no brush; any other non-Boolean value makes DirectCast throw.
            If IsDBNull(value) Then
                Return Nothing
            End If

            If DirectCast(value, Boolean) Then
                ' True gives a new brush in the system window color on every call.
                Return New System.Windows.Media.SolidColorBrush(System.Windows.SystemColors.WindowColor)
            Else
                Dim key = System.Windows.SystemColors.InactiveSelectionHighlightBrushKey
                ' The brush is read through reflection, by name, from a property on the resource
                ' key's own type, which may be non-public. The value must be a SolidColorBrush or
                ' DirectCast throws.
                Dim pi = key.GetType().GetProperty(
                   "TypeInList", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or
                   Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                Dim brush = DirectCast(pi.GetValue(key), SolidColorBrush)
                Return brush
            End If
        End Function

#End Region

#Region "ConvertBack"

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
            Return ""
        End Function

#End Region

    End Class

End Namespace
