' Serializable snapshot of one extraction step: a temporary-file flag, the path and size of the
' extracted file, a status, any exception and the log entries collected. Unlike ExtractFinish it
' has no base class beyond Object, so it carries no inherited members.
Imports RalroRixUtil.Util.DefineDataSetCode
Imports RalroRixUtil.Model.LogModel

Namespace Model.Extract
  <Serializable()>
  Public Class ExtractProgress
    ''' <summary>
    ''' The log list starts empty, so entries can be added straight away without a Nothing check.
    ''' </summary>
    Public Sub New()
      Logs = New List(Of LogEntryModel)
    End Sub
    Private _isTemporary As Boolean
    Public Property isTemporary() As Boolean
      Get
        Return _isTemporary
      End Get
      Set(ByVal value As Boolean)
        _isTemporary = value
      End Set
    End Property
    Private _ExtractFilePath As String
    Public Property ExtractFilePath() As String
      Get
        Return _ExtractFilePath
      End Get
      Set(ByVal value As String)
        _ExtractFilePath = value
      End Set
    End Property

    Private _Result As ExtractStatus
    Public Property Result As ExtractStatus
      Get
        Return _Result
      End Get
      Set(ByVal value As ExtractStatus)
        _Result = value
      End Set
    End Property

    ''' <summary>
    ''' Held as a Long so sizes above 2,147,483,647 bytes fit; a new instance starts at 0.
    ''' </summary>
    Private _ExtractFileSize As Long
    Public Property ExtractFileSize() As Long
      Get
        Return _ExtractFileSize
      End Get
      Set(ByVal value As Long)
        _ExtractFileSize = value
      End Set
    End Property

    ''' <summary>
    ''' The field is not marked NonSerialized, so any exception stored here must itself be
    ''' serializable when this object is serialized.
    ''' </summary>
    Private _Exception As Exception
    Public Property Exception() As Exception
      Get
        Return _Exception
      End Get
      Set(ByVal value As Exception)
        _Exception = value
      End Set
    End Property

    Private _Logs As List(Of LogEntryModel)
    Public Property Logs() As List(Of LogEntryModel)
      Get
        Return _Logs
      End Get
      Set(ByVal value As List(Of LogEntryModel))
        _Logs = value
      End Set
    End Property
  End Class
End Namespace
