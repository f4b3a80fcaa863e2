Imports System.Threading

Namespace Archiver.Process
    ''' <summary>
    ''' ワーカープロセスで非同期に実行する処理
    ''' </summary>
    Public Interface IProcessAsync
        ''' <summary>
        ''' Returns a task for the caller to await; arg is typed as Object, so each implementation
        ''' decides its type.
        ''' </summary>
        Function Work(arg As Object, ct As CancellationToken, cbs As ProcessCallback) As Task
    End Interface

    ''' <summary>
    ''' ワーカープロセスで同期的に実行する処理
    ''' </summary>
    Public Interface IProcess
        ''' <summary>
        ''' Same arguments as the async form, but the work is finished when the call returns.
        ''' </summary>
        Sub Work(arg As Object, ct As CancellationToken, cbs As ProcessCallback)
    End Interface
End Namespace
