Namespace View.Trigger
    ''' <summary>
    ''' Maps window keys to window types; the program's WindowIdentifier implements it.
    ''' </summary>
    Public Interface IWindowIdentify
        Function getIdentify() As Dictionary(Of String, Type)
    End Interface
End Namespace
