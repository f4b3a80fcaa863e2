' Turns a category id into its display name by looking it up in the shared code catalog.
' Non-numeric input returns an empty string. The id 0 also returns an empty string when no
' converter parameter is given.
Imports System.Globalization
Imports System.Windows.Data

Imports RalroRixUtil.Store.Definition.File

Namespace App.Presentation
Public NotInheritable Class CategoryNameConverter
    Implements System.Windows.Data.IValueConverter

    Public Function Convert(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        Dim nvaa As String = CStr(value)
        Dim ncurcatid As Integer = 0
        ' The value must read as an integer: "12" passes, while "abc" or Nothing returns empty.
        If Integer.TryParse(nvaa, ncurcatid) = False Then
            Return String.Empty
        Else
            ' Supplying any parameter lets id 0 be looked up like any other id instead of being
            ' blanked.
            If parameter Is Nothing AndAlso CInt(value) = 0 Then
                Return String.Empty
            Else
                Dim nval As Integer = CInt(value)
                Return CodeCatalog.GetInstance().ItemCatalog.GetItem(nval).dcName
            End If
        End If
    End Function

    Public Function ConvertBack(value As Object, targetType As System.Type, parameter As Object, culture As CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function

End Class
End Namespace
