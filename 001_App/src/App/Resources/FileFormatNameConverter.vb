' Turns a file-format ID into its display name by finding the row with that dcValue in the
' dtFileFormat table of the shared data set. Input that does not parse as an integer, and zero,
' give an empty string.
Imports System.Globalization
Imports System.Windows.Data
Imports RalroRixUtil.Util

Namespace App.Resources
    '''<summary>
    ''' ファイルフォーマットをID ⇒ 文字列に変換する。
    '''</summary>
    Public NotInheritable Class FileFormatNameConverter
        Implements IValueConverter

        Public Function Convert(aValue As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            Dim fileFormat As String = CStr(aValue)
            Dim dcValueTmp As Integer = 0

            ' The string form is test-parsed before any CInt call, so "abc" or an empty value
            ' returns an empty string instead of throwing.
            If Not Integer.TryParse(fileFormat, dcValueTmp) Then
                Return String.Empty
            End If

            ' Zero is treated as "no format" and is never looked up in the table.
            If CInt(aValue) = 0 Then
                Return String.Empty
            End If

            Dim dcValue As Integer = CInt(aValue)
            Return DataSetUtil.GetDataSet().dtFileFormat.FindBydcValue(dcValue).dcName


        End Function
        Public Function ConvertBack(aValue As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            Throw New NotImplementedException
        End Function
    End Class
End Namespace
