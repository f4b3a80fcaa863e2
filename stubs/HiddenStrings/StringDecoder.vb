' Stand-in for the hidden-string decoder 'StringDecoder' of this program: it decodes nothing. It returns the number
' it is given as decimal text, so that every look-up yields a stable placeholder (see README).
Imports System.Globalization

Friend NotInheritable Class StringDecoder

    Friend Shared Function bk(id As Integer) As String
        Return id.ToString(CultureInfo.InvariantCulture)
    End Function
End Class
