' Bundles an archive model and an integer code page as two plain read-write properties, with no
' checks on either value.
Namespace RalroRix.Model
    Public Class ArchiveViewParamModel

        Private _archive As RalroRixUtil.Archiver.Extract.AbstractArchiveModel

        Public Property archive As RalroRixUtil.Archiver.Extract.AbstractArchiveModel
            Get
                Return _archive
            End Get
            Set(ByVal value As RalroRixUtil.Archiver.Extract.AbstractArchiveModel)
                _archive = value
            End Set
        End Property

        ''' <summary>
        ''' Keeps any integer assigned; it stays zero until set.
        ''' </summary>
        Private _codePage As Integer

        Public Property codePage As Integer
            Get
                Return _codePage
            End Get
            Set(ByVal Value As Integer)
                _codePage = Value
            End Set
        End Property
    End Class
End Namespace
