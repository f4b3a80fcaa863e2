' Observable list of NonFatalErrorException items, so bindings see each add and remove.
Imports RalroRixUtil.Model.ExceptionModel
Namespace App.Presentation
Public NotInheritable Class NonFatalErrorList
    Inherits ObjectModel.ObservableCollection(Of NonFatalErrorException)
End Class
End Namespace
