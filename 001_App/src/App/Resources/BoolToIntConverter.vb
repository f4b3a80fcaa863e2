' WPF binding converter that maps a Boolean to one of two integers, 256 for True and 48 for False.
' The reverse direction is not supported and throws NotSupportedException.
Imports System.Windows.Data
Imports System.Globalization


Namespace App.Resources
''' <summary>
''' ファイル存在チェックの値を変換するコンバータ
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class BoolToIntConverter
    Implements IValueConverter

    Public Function Convert(
        ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As System.Globalization.CultureInfo
    ) As Object Implements IValueConverter.Convert

        ' DirectCast needs a boxed Boolean, so Nothing or a value of another type throws here
        ' instead of reaching the False branch.
        Dim aa As Boolean = DirectCast(value, Boolean)
        Dim bb As Integer = 0
        If aa = True Then
            bb = 256
        Else
            bb = 48
        End If

        Return bb
    End Function 'Convert

    Public Function ConvertBack(
        ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo
    ) As Object Implements IValueConverter.ConvertBack
        Throw New System.NotSupportedException()
    End Function

End Class
End Namespace
