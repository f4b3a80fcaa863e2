Namespace Model
    Public Class SoftwareLicenseModel


        ''' <summary>
        ''' Declaring this constructor removes the implicit parameterless one, so every instance
        ''' gets all four values here, though the public setters still allow later changes.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal license As String, ByVal copyRight As String, ByVal text As String)
            Me.SoftwareName = Name
            Me.LicenseType = license
            Me.CopyRight = copyRight
            Me.LicenseText = text
        End Sub

        Public Property SoftwareName As String
        Public Property LicenseType As String
        Public Property CopyRight As String
        Public Property LicenseText As String


    End Class
End Namespace
