Namespace Model.ExceptionModel
    ''' <summary>
    ''' サイズオーバー
    ''' </summary>
    ''' <remarks>何もサイズ制限オーバー</remarks>
    <Serializable()>
    Public Class SizeOverException
        Inherits NonFatalErrorException

        ''' <summary>
        ''' The message takes no arguments; read Size and MaxSize for the numbers. MaxSize is
        ''' Integer, so the limit cannot exceed 2,147,483,647.
        ''' </summary>
        Public Sub New(ByVal size As Long, ByVal maxSize As Integer)
            ' Builds the message from the entry keyed "SizeOverException" through XmlMessageUtil;
            ' the two numbers are kept only in the fields below.
            MyBase.New(Util.XmlMessageUtil.GetMessageAsAid("SizeOverException"))
            _size = size
            _maxSize = maxSize
        End Sub

        ''' <summary>
        ''' Runs when the exception is deserialized: it restores the base state first, then reads
        ''' back the two values that GetObjectData wrote.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' These key names must match the ones written in GetObjectData, or the lookup finds no
            ' value.
            _size = info.GetInt64("Size")
            _maxSize = info.GetInt32("MaxSize")
        End Sub

        Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.GetObjectData(info, context)
            ' Stores Size as a Long and MaxSize as an Integer, matching the GetInt64 and GetInt32
            ' reads in the deserialization constructor.
            info.AddValue("Size", _size)
            info.AddValue("MaxSize", _maxSize)
        End Sub

        Private _size As Long
        Public ReadOnly Property Size() As Long
            Get
                Return _size
            End Get
        End Property
        Private _maxSize As Integer
        Public ReadOnly Property MaxSize() As Integer
            Get
                Return _maxSize
            End Get
        End Property

    End Class
End Namespace
