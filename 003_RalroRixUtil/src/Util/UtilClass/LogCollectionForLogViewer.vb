Imports System.Collections.ObjectModel
Imports RalroRixUtil.Model.LogModel

Namespace Util.UtilClass
    ''' <summary>
    ''' ログビューアーの一覧に表示するログの位置
    ''' </summary>
    Public Class LogCollectionForLogViewer
        Inherits ObservableCollection(Of LogReadPosition)
    End Class
End Namespace
