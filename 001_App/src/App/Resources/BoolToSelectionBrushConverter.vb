' Picks a background brush from a Boolean binding value: True gives a new solid brush of the
' system window color, False gives the system inactive-selection highlight brush, and DBNull gives
' Nothing.
Imports System.Windows.Media


Namespace App.Resources

    Public NotInheritable Class BoolToSelectionBrushConverter
        Implements System.Windows.Data.IValueConverter

#Region "Convert"

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
            ' DBNull is checked first because DirectCast to Boolean would throw on it.
            If IsDBNull(value) Then
                Return Nothing
            End If

            If DirectCast(value, Boolean) Then
                ' A new brush is built on each call from the current system window color.
                Return New System.Windows.Media.SolidColorBrush(System.Windows.SystemColors.WindowColor)
            Else
                ' The system brush behind InactiveSelectionHighlightBrushKey.
                Return System.Windows.SystemColors.InactiveSelectionHighlightBrush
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
