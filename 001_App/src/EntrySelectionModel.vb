' Holds a bindable list of entries paired with images, plus the entry currently selected.
Imports RalroRixUtil.Archiver.Extract.Entries
Imports System.Collections.ObjectModel

''' <summary>
''' 窗口组的信息
''' </summary>
Public NotInheritable Class EntrySelectionModel

    Public Property Entries As ObservableCollection(Of EntryWithImage)

    Public Property Selected As AbstractEntry

End Class
