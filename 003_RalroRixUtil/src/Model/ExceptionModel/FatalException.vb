' Error type for faults that should not happen. It derives from System.Exception rather than
' ApplicationException, so a handler that catches NonFatalErrorException lets it through.
Imports RalroRixUtil.Util

Namespace Model.ExceptionModel
  ''' <summary>
  ''' プログラム的エラー
  ''' 
  ''' 通常起きえない事態
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class FatalException
    Inherits System.Exception
    ''' <summary>
    ''' Wraps the cause under a fixed message looked up with the key "FatalException".
    ''' </summary>
    Public Sub New(ByVal innerException As Exception)
      MyBase.New(XmlMessageUtil.GetMessageAsAid("FatalException"), innerException)
    End Sub
    ''' <summary>
    ''' Protected, so only subclasses such as GenericFatalException can supply their own text.
    ''' </summary>
    Protected Sub New(ByVal msg As String)
      MyBase.New(msg)
    End Sub
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
  End Class
End Namespace
