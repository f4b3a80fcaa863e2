' Carries four optional notification delegates (progress, cancel, error and finish), each taking a
' CommunicationDataModel, through get/set properties over private fields.
' LoadArchiveProcessV2.Work receives one of these and reads FinishCB from it.
Imports RalroRixUtil.Model

Namespace Archiver.Process
''' <summary>
''' 用来传输消息的类
''' </summary>
Public Class ProcessCallback
    ''' <summary>
    ''' 进度通知
    ''' </summary>
    ''' <param name="infoArg"></param>
    Public Delegate Sub NotificationCallback(infoArg As CommunicationDataModel)
    ''' <summary>
    ''' Each field backs one property, and all start as Nothing, so callers must check before
    ''' invoking.
    ''' </summary>
    Private _progressCB As NotificationCallback
    Private _cancelCB As NotificationCallback
    Private _errCB As NotificationCallback
    Private _finishCB As NotificationCallback
    ''' <summary>
    ''' 进度消息
    ''' </summary>
    ''' <value>
    ''' 进度通知
    ''' </value>
    Public Property ProgressCB As NotificationCallback
        Get
            Return _progressCB
        End Get
        Set(value As NotificationCallback)
            _progressCB = value
        End Set
    End Property

    ''' <summary>
    ''' 取消后发出的消息
    ''' </summary>
    Public Property CancelCB As NotificationCallback
        Get
            Return _cancelCB
        End Get
        Set(value As NotificationCallback)
            _cancelCB = value
        End Set
    End Property

    Public Property ErrCB As NotificationCallback
        Get
            Return _errCB
        End Get
        Set(value As NotificationCallback)
            _errCB = value
        End Set
    End Property

    ''' <summary>
    ''' LoadArchiveProcessV2.Work calls this with the item only after the archive model has been
    ''' stored; Nothing skips the notification.
    ''' </summary>
    Public Property FinishCB As NotificationCallback
        Get
            Return _finishCB
        End Get
        Set(value As NotificationCallback)
            _finishCB = value
        End Set
    End Property
End Class

End Namespace
