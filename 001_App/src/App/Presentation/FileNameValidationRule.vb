' Rejects input that contains characters the file system forbids in file names. Each distinct
' offending character is reported once, in a localized message.
Imports System.Globalization
Imports System.IO
Imports System.Windows.Controls

Namespace App.Presentation
Public NotInheritable Class FileNameValidationRule
    Inherits ValidationRule

    Public Overrides Function Validate(value As Object, cultureInfo As CultureInfo) As ValidationResult

        ' Leading and trailing whitespace is ignored before checking.
        Dim fileName As String = value.ToString().Trim()

        Dim badChars As New List(Of Char)()

        ' Collecting distinct characters keeps the message short: "a<b<c" yields just "<".
        For Each oneBadChar As Char In Path.GetInvalidFileNameChars()
            If (fileName.Contains(CStr(oneBadChar)) AndAlso Not badChars.Contains(oneBadChar)) Then
                badChars.Add(oneBadChar)
            End If
        Next oneBadChar

        Dim badCharsStr As New String(badChars.ToArray())
        If (badCharsStr.Length = 0) Then
            Return ValidationResult.ValidResult
        End If

        Dim message As String = RalroRixUtil.Util.XmlMessageUtil.GetMessageAsAid(LocalizedStrings.M277(), badCharsStr.ToString())
        Return New ValidationResult(False, message)
    End Function

End Class
End Namespace
