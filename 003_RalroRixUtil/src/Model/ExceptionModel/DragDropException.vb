' Non-fatal error with a fixed message, looked up under the key "DragDropException" and taking no
' arguments.
Namespace Model.ExceptionModel
  ''' <summary>
  '''  ドラッグドロップに何も無かった場合
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()>
  Public Class DragDropException : Inherits NonFatalErrorException
    Sub New()
      MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("DragDropException"))
    End Sub

    ''' <summary>
    ''' Rebuilds the exception from serialized data.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

  End Class
End Namespace
