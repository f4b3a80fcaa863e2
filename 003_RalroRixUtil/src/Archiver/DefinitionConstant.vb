' Shared limits and header layout used by the compressors, such as the copy buffer size and thread
' caps.
Namespace Archiver

    Public Class DefinitionConstant
        Public Const GET_STREAM_UPPER_SIZE As Integer = 52428800

        ''' <summary>
        ''' 81920 bytes (80 KiB) is the buffer passed to each CopyTo call in the stream compressors.
        ''' </summary>
        Public Const COPYTOASYNC_BUFFER_SIZE As Integer = 81920

        Public Const LZHAM_DICTIONARY_SIZE As Integer = 21

        Public Const LZHAM_MAX_COMPRESS_THREADS As Integer = 64

        Public Const XZ_MAX_COMPRESS_THREADS As Integer = 4

        Public Shared ReadOnly LZHAM_ES_MAGIC As Guid = New Guid("{2F105008-30AC-11ec-8D3D-0242AC130003}")

        Public Structure LzhamJalvaZaHead
            Public MagicNumber As Guid
            Public DictionarySize As UInteger
        End Structure

    End Class

End Namespace
