' Provides an empty observable list of software license models that raises change events when
' items are added or removed.
Imports System.Collections.ObjectModel

Namespace RalroRix.UtilUtilClass
    Public Class SoftwareLicenseCollection
        Inherits ObservableCollection(Of RalroRixUtil.Model.SoftwareLicenseModel)

        Sub New()

        End Sub

    End Class
End Namespace
