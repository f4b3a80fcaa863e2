' Tests whether the last or second-to-last extension of a file name appears in bz2zip, checking
' the last one first.
Imports System.IO

Namespace Util
Public Class ArchiveExtractUtil
    Private Shared ReadOnly bz2zip() As String = {y.lm(-1419902389), y.lm(-1419902157), y.lm(-1419901098), y.lm(-1419900933), y.lm(-1419900955), y.lm(-1419900946), y.lm(-1419902253), y.lm(-1419902244), y.lm(-1419902231), y.lm(-1419902222), y.lm(-1419902209), y.lm(-1419902197)}
    Private Shared ReadOnly tarlzzo() As String = {y.lm(-1419901371)}

    Public Shared Function IsSupportCodePage(fileName As String) As Boolean
        Dim fileNames = fileName.Split("."c)
        Dim temp = CStr(fileName.Clone)
        ' The number of checks is capped at two. "a.b.c.d" splits into four parts, giving
        ' Min(3,2)=2 checks (".d", then ".c"), while "name" gives zero checks and returns False.
        For i = 0 To Math.Min(fileNames.Length - 1, 2) - 1
            ' Path.GetExtension keeps the leading dot, and the array lookup uses case-sensitive
            ' default string equality.
            If bz2zip.Contains(Path.GetExtension(temp)) Then Return True
            temp = Path.GetFileNameWithoutExtension(temp)
        Next

        Return False
    End Function
End Class
End Namespace
