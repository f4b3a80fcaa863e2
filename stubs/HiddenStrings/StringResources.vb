' Stand-in for the hidden-string decoder 'StringResources' of this program: it decodes nothing. It returns the number
' it is given as decimal text, so that every look-up yields a stable placeholder (see README).
Imports System.Globalization

Friend NotInheritable Class StringResources

    Friend Shared Function ael(id As Integer) As String
        Return id.ToString(CultureInfo.InvariantCulture)
    End Function
End Class
