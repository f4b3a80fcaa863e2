' Defines the serializable error types that archive extraction and compression raise, each
' deriving from NonFatalErrorException. The regular constructors build the message by passing a
' message key and its arguments to XmlMessageUtil.GetMessageAsAid. Most of them first cut a full
' path down to its file name with Path.GetFileName, so the text shows only the name. The
' (SerializationInfo, StreamingContext) constructors hand everything to the base class so the
' exception can be rebuilt after serialization.
Imports System.IO
Imports RalroRixUtil.Model.ExceptionModel
Imports RalroRixUtil.Util
Namespace Archiver.ExceptionModel
    <Serializable()>
    Public Class SevenZipEncryptException
        Inherits NonFatalErrorException

        Sub New(fullPath As String)
            MyBase.New(XmlMessageUtil.GetMessageAsAid("EXTRACT.ERROR.ENCRYPT.SEVENZIP", Path.GetFileName(fullPath)))
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    <Serializable()>
    Public Class PathLongNameException
        Inherits NonFatalErrorException

        ''' <summary>
        ''' Only the archive path is cut to its file name. The in-archive entryPath goes into the
        ''' message whole, so the text shows the archive's name plus the full inner path that was
        ''' too long.
        ''' </summary>
        Sub New(archivePath As String, entryPath As String)
            MyBase.New(XmlMessageUtil.GetMessageAsAid("EXTRACT.ERROR.ARCHIVEPATH.LONGNAME", Path.GetFileName(archivePath), entryPath))
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    <Serializable()>
    Public Class InvalidPathException
        Inherits NonFatalErrorException

        ''' <summary>
        ''' Unlike most siblings, the full filePath goes into the message unshortened. It is also
        ''' kept in InvalidPath so callers can read the offending path without parsing the text.
        ''' </summary>
        Public Sub New(filePath As String, chars As List(Of Char))
            MyBase.New(XmlMessageUtil.GetMessageAsAid("EXTRACT.ERROR.INVALID.FILEPATH", filePath, getString(chars)))
            InvalidPath = filePath
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Public Property InvalidPath As String

        ''' <summary>
        ''' Joins the offending characters with commas and no spaces. For example, ['&lt;', '|']
        ''' gives "&lt;,|", and a single character gets no comma at all.
        ''' </summary>
        Private Shared Function getString(chars As List(Of Char)) As String
            Dim sb As New Text.StringBuilder
            For i As Integer = 0 To chars.Count - 1
                sb.Append(chars(i))
                If i < chars.Count - 1 Then
                    sb.Append(","c)
                End If
            Next
            Return sb.ToString()
        End Function

    End Class

    <Serializable()>
    Public Class ReadImageException
        Inherits NonFatalErrorException

        Sub New(ex As Exception, filePath As String)
            ' The message uses filePath as given rather than its file name. The original failure
            ' goes to the base class as the inner exception.
            MyBase.New(XmlMessageUtil.GetMessageAsAid("ERROR.READ.ARCHIVEINFO", filePath), ex)
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    <Serializable()>
    Public Class ExtractException
        Inherits NonFatalErrorException

        ''' <summary>
        ''' The cause is not handed to the base class as InnerException. It is stored only in the
        ''' ExtractException property, so handlers must read it from there.
        ''' </summary>
        Public Sub New(fullPath As String, ex As Exception)
            MyBase.New(XmlMessageUtil.GetMessageAsAid("EXTRACT.ERROR.FAILED", Path.GetFileName(fullPath)))
            ExtractException = ex
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Public ReadOnly Property ExtractException As Exception

    End Class

    <Serializable()>
    Public Class CompressException
        Inherits NonFatalErrorException

        Public Sub New(fullPath As String, ex As Exception)
            ' The original failure is passed to the base class as InnerException, next to a
            ' message built from the file name.
            MyBase.New(XmlMessageUtil.GetMessageAsAid("COMPRESS.ERROR.FAILED", Path.GetFileName(fullPath)), ex)
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        Public ReadOnly Property ExtractException As Exception

    End Class

    <Serializable()>
    Public Class UnRecognizableFileException
        Inherits NonFatalErrorException

        Public Sub New(filePath As String)
            MyBase.New(XmlMessageUtil.GetMessageAsAid("EXTRACT.ERROR.UNRECOGNIZABLE", Path.GetFileName(filePath)))
        End Sub

        ''' <summary>
        ''' Lets derived types supply their own ready-made message while still being caught as
        ''' UnRecognizableFileException. The filePath argument is not used here.
        ''' </summary>
        Protected Sub New(filePath As String, message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    <Serializable()>
    Public Class ZipCDHException
        Inherits NonFatalErrorException

        Sub New(fullPath As String)
            MyBase.New(XmlMessageUtil.GetMessageAsAid("ERROR.CENTRALDIRECTORYHEADER.ENTRYLENGTH", Path.GetFileName(fullPath)))
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Public Class LzhamEsHeaderException
        Inherits NonFatalErrorException

        Sub New()
            ' Takes no arguments, so the message key is resolved with no file name or other
            ' detail.
            MyBase.New(XmlMessageUtil.GetMessageAsAid("EXTRACT.LZHAM.BAD.ESHEADER"))
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    <Serializable>
    Public Class CabExtractException
        Inherits NonFatalErrorException

        ''' <summary>
        ''' Chooses which message key getMessage uses. GET_LIST selects the initialize message, and
        ''' every other value selects the extract message.
        ''' </summary>
        Enum ProcessType
            GET_LIST = 0
            EXTRACT = 10
        End Enum

        Sub New(filePath As String, code As ProcessType, errorCode As Long)
            MyBase.New(getMessage(filePath, code, errorCode))
        End Sub

        Private Shared Function getMessage(filePath As String, code As ProcessType, errorCode As Long) As String
            Dim result As String = Nothing
            If code = ProcessType.GET_LIST Then
                ' errorCode is formatted as uppercase hexadecimal. For example, 255 gives "FF",
                ' and -1 (a Long) gives sixteen F characters.
                result = XmlMessageUtil.GetMessageAsAid("EXTRACT.ERROR.CAB.INITIALIZE", Path.GetFileName(filePath), errorCode.ToString("X"))
            Else
                result = XmlMessageUtil.GetMessageAsAid("ERROR.CAB.EXTRACT", Path.GetFileName(filePath), errorCode.ToString("X"))
            End If
            Return result
        End Function

        Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    <Serializable>
    Public Class CabCompressException
        Inherits NonFatalErrorException

        Enum ProcessType
            CREATE_HFCI = 0
            ADD_FILE = 10
            FLUSH = 20
            Destroy = 30
        End Enum

        Sub New(fullPath As String, code As ProcessType)
            ' The stage number goes into the message as its decimal enum value. For example, FLUSH
            ' appears as "20", not as its name.
            MyBase.New(XmlMessageUtil.GetMessageAsAid("COMPRESS.ERROR.CAB", Path.GetFileName(fullPath), CInt(code).ToString()))
        End Sub

        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

End Namespace
