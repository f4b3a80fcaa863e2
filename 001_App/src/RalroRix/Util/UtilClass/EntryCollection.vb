' Observable list of archive entries that raises change notifications when entries are added or
' removed.
Imports System.Collections.ObjectModel
Imports RalroRixUtil.Archiver.Extract.Entries
Namespace RalroRix.Util.UtilClass
    Public Class EntryCollection
        Inherits ObservableCollection(Of AbstractEntry)

    End Class
End Namespace
