' A WPF validation rule that rejects text containing characters which Path.GetInvalidFileNameChars
' marks as invalid in file names. The error message lists each offending character once.
Imports System.IO
Imports System.Windows.Controls
Imports RalroRixUtil.Util

Namespace App.Resources
    '''<summary>
    ''' ファイル名のベリファイアです。
    ''' テキストボックス内にファイル名に使用できない文字が含まれていないかを検証する。
    '''</summary>
    Public NotInheritable Class FileNameValidationRule
        Inherits ValidationRule

        Public Overrides Function Validate(value As Object, cultureInfo As System.Globalization.CultureInfo) As ValidationResult

            ' Leading and trailing whitespace is trimmed away first, so only the trimmed text is
            ' checked.
            Dim valueStr = value.ToString().Trim()

            Dim errorTextList = New List(Of Char)
            Dim invalidChars As Char() = Path.GetInvalidFileNameChars
            ' Characters are collected in the order of the invalid-character array, not the order
            ' they appear in the text. For "a?b?c" the list holds "?" just once.
            For Each c As Char In invalidChars
                If valueStr.Contains(c) AndAlso Not errorTextList.Contains(c) Then
                    errorTextList.Add(c)
                End If
            Next

            Dim outputStr As String = String.Empty
            outputStr = New String(errorTextList.ToArray())

            If outputStr.Length = 0 Then
                Return ValidationResult.ValidResult
            Else
                ' The offending characters are placed into localized message text 387, which
                ' becomes the error content shown by the binding.
                Dim temp As String = XmlMessageUtil.GetMessageAsAid(LocalizedResources.LocalizedText387(), outputStr.ToString)
                Return New ValidationResult(False, temp)
            End If

        End Function

    End Class

End Namespace
