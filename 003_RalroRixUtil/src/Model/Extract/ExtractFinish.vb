' Serializable record of how an extraction ended: its status, any exception, the archive path and
' the log entries gathered along the way. Unlike ExtractProgress it derives from
' CommunicationDataModel, and it starts with an empty log list.
Imports RalroRixUtil.Util.DefineDataSetCode
Imports RalroRixUtil.Model.LogModel

Namespace Model.Extract
  <Serializable>
  Public Class ExtractFinish : Inherits CommunicationDataModel
    ''' <summary>
    ''' Creating the list here lets callers add log entries at once without a Nothing check; the
    ''' setter can still replace it, even with Nothing.
    ''' </summary>
    Public Sub New()
      Logs = New List(Of LogEntryModel)
    End Sub
    Private _Result As ExtractStatus
    Public Property Result As ExtractStatus
      Get
        Return _Result
      End Get
      Set(value As ExtractStatus)
        _Result = value
      End Set
    End Property

    Private _Exception As Exception
    Public Property Exception As Exception
      Get
        Return _Exception
      End Get
      Set(ByVal value As Exception)
        _Exception = value
      End Set
    End Property

    Private _FullPath As String
    Public Property FullPath As String
      Get
        Return _FullPath
      End Get
      Set(value As String)
        _FullPath = value
      End Set
    End Property

    Private _Logs As List(Of LogEntryModel)
    Public Property Logs As List(Of LogEntryModel)
      Get
        Return _Logs
      End Get
      Set(ByVal value As List(Of LogEntryModel))
        _Logs = value
      End Set
    End Property
  End Class
End Namespace
