' Picks a brush from two or three bound Booleans. A third value, when present and Boolean, gates
' the result and defaults to True. When it is False the result is DarkGray. Otherwise a True
' second value gives Red, and the first value chooses between SkyBlue and Blue.
Imports System.Globalization
Imports System.Windows.Data
Imports System.Windows.Media

Namespace App.Presentation
Public NotInheritable Class BoolPairBrushConverter
    Implements System.Windows.Data.IMultiValueConverter

    Public Function Convert(values As Object(), targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IMultiValueConverter.Convert
        Dim newmode As Boolean = CBool(values(0))
        Dim nlocked As Boolean = CBool(values(1))
        ' The default of True means a two-value binding can never produce the gray brush.
        Dim albd As Boolean = True
        If values.Length > 2 AndAlso TypeOf values(2) Is Boolean Then
            albd = CBool(values(2))
        End If

        If albd Then
            ' The first value matters only when the second is False: True, False gives SkyBlue and
            ' False, False gives Blue.
            If newmode Then
                If nlocked Then
                    Return Brushes.Red
                Else
                    Return Brushes.SkyBlue
                End If
            Else
                If nlocked Then
                    Return Brushes.Red
                Else
                    Return Brushes.Blue
                End If
            End If
        Else
            Return Brushes.DarkGray
        End If

    End Function

    Public Function ConvertBack(value As Object, targetTypes As System.Type(), parameter As Object, culture As CultureInfo) As Object() Implements System.Windows.Data.IMultiValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function

End Class
End Namespace
