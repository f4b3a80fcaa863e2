' Turns the name of a stock shell icon into a WPF image, with an optional converter parameter
' naming the SHGSI flag. Results go into a shared dictionary keyed by the value and parameter
' text. Each distinct pair therefore reaches the shell once, and later calls reuse the cached
' image.
Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
Public NotInheritable Class StockIconConverter
    Implements System.Windows.Data.IValueConverter

    ''' <summary>
    ''' Shared by all instances and created lazily on the first conversion.
    ''' </summary>
    Private Shared _DICICON As Generic.Dictionary(Of String, System.Windows.Media.ImageSource)

    Public Function Convert(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        If _DICICON Is Nothing Then
            _DICICON = New Generic.Dictionary(Of String, System.Windows.Media.ImageSource)
        End If

        Dim skey As New System.Text.StringBuilder
        ' Value "A" with parameter "B" gives the key "AB", while a Nothing parameter adds nothing.
        skey.Append(value)
        skey.Append(parameter)

        If _DICICON.ContainsKey(skey.ToString) Then
            Return _DICICON(skey.ToString)
        Else
            ' The value's text must match a field name of SHSTOCKICONID exactly.
            Dim ice As NativeMethods.SHSTOCKICONID = DirectCast(GetType(NativeMethods.SHSTOCKICONID).GetField(value.ToString).GetValue(Nothing), NativeMethods.SHSTOCKICONID)

            Dim giflg As NativeMethods.SHGSI
            Dim rtn As System.Windows.Media.ImageSource
            Dim giflgt As Type = GetType(NativeMethods.SHGSI)
            ' Without a parameter, SHGSI_ICONLOCATION is the flag used.
            giflg = NativeMethods.SHGSI.SHGSI_ICONLOCATION
            If Not String.IsNullOrEmpty(DirectCast(parameter, String)) Then
                giflg = DirectCast(giflgt.GetField(parameter.ToString).GetValue(Nothing), NativeMethods.SHGSI)
            End If

            rtn = NativeMethods.GetImageSource(NativeMethods.GetSystemIcon(ice, giflg).ToBitmap())
            _DICICON.Add(skey.ToString, rtn)
            Return rtn
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        Return "-"
    End Function

End Class
End Namespace
