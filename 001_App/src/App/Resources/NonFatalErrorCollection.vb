Imports System.Collections.ObjectModel
Imports RalroRixUtil.Model.ExceptionModel


Namespace App.Resources
    ''' <summary>
    ''' 回収されたエラー格納用
    ''' </summary>
    Public NotInheritable Class NonFatalErrorCollection
        Inherits ObservableCollection(Of NonFatalErrorException)
    End Class
End Namespace
