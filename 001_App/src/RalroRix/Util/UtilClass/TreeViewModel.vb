' Defines a tree node that is itself an observable collection of child nodes, and carries a name
' and a list of archive entries.
Imports System.Collections.ObjectModel
Imports RalroRixUtil.Archiver.Extract.Entries

Namespace RalroRix.Util.UtilClass
    Public Class TreeViewModel
        Inherits ObservableCollection(Of TreeViewModel)

        Sub New()

        End Sub

#Region "Property"
        Private _Name As String
        Public Property Name As String
            Get
                Return _Name
            End Get
            Set(value As String)
                _Name = value
            End Set
        End Property

        Private _Entrys As List(Of AbstractEntry)
        Public Property Entrys As List(Of AbstractEntry)
            Get
                Return _Entrys
            End Get
            Set(ByVal Value As List(Of AbstractEntry))
                _Entrys = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Also empties the entry list but keeps the same list object, and skips it when it is
        ''' Nothing. A call made through a base-class reference runs only the base Clear.
        ''' </summary>
        Overloads Sub Clear()
            MyBase.Clear()
            If Entrys IsNot Nothing Then Entrys.Clear()
        End Sub

        ''' <summary>
        ''' Edits made through this list skip the collection-changed notifications.
        ''' </summary>
        Shadows ReadOnly Property Items() As IList(Of TreeViewModel)
            Get
                Return MyBase.Items
            End Get
        End Property
    End Class
End Namespace
