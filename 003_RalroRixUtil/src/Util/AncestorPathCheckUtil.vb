' Reports whether a path contains either of two resource strings, using the case-sensitive ordinal
' match of String.Contains.
Namespace Util
Public Class AncestorPathCheckUtil
    Public Shared Function IsAncestorCheck(fullPath As String) As Boolean
        If fullPath.Contains(My.Resources.ApplicationResource.AncestorPath1) OrElse fullPath.Contains(My.Resources.ApplicationResource.AncestorPath2) Then
            Return True
        End If
        Return False
    End Function
End Class
End Namespace
