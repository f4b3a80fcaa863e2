' Base for serializable compression targets; subclasses supply the path to compress and its base
' path.
Namespace Model.Compress.ItemModel
<Serializable()> _
Public MustInherit Class AbstractCompressInfoModel
    Inherits CommunicationDataModel

    Public MustOverride ReadOnly Property TargetPath As String
    Public MustOverride ReadOnly Property TargetBasePath As String

End Class
End Namespace
