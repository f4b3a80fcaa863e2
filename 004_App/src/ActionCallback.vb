''' <summary>
''' A call queued on a dispatcher, with no arguments (MainBusinessLogic).
''' </summary>
Public Delegate Sub ActionCallback()
