' Converts a binding value into one of two localized images for WPF: a value of 1 selects
' LocalizedImage36, and any other value selects LocalizedImage35, each passed through
' NativeMethods.GetImageSource.
Namespace App.Resources

    Public NotInheritable Class BitmapImageConverter
        Implements System.Windows.Data.IValueConverter

#Region "Convert"

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert

            ' Nothing converts to 0 and so gets the second image; a value CInt cannot convert
            ' throws.
            If CInt(value) = 1 Then
                Return RalroRixUtil.Util.NativeMethods.GetImageSource(ResourceClassA.LocalizedImage36())
            End If

            Return RalroRixUtil.Util.NativeMethods.GetImageSource(ResourceClassA.LocalizedImage35())
        End Function

#End Region

#Region "ConvertBack"

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
            Throw New NotImplementedException
        End Function

#End Region


    End Class
End Namespace
