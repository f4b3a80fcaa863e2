' Serializable request carrying an extract-or-compress choice and the file or folder paths to
' process.
Namespace Model
<Serializable>
Public Class CommunicationModel

    Public Enum DataType
        Extract = &H0
        Compress = &H80
    End Enum

    Public Property SendData As DataType
    Public Property FileOrFolderList As List(Of String)

End Class
End Namespace
