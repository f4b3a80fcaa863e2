Namespace Archiver.Util

    Public Class LzhamUtil
        ''' <summary>
        ''' Smallest dictionary size (log2) that LZHAM accepts.
        ''' </summary>
        Private Const MIN_DICTIONARY_SIZE As Integer = 15

        ''' <summary>
        ''' Dictionary size as the log2 that LZHAM takes: the smallest power of two that holds the
        ''' whole source, from 15 up to DefinitionConstant.LZHAM_DICTIONARY_SIZE. For example, a
        ''' 100 KB source gives 17 and a 1 GB source gives 21.
        ''' </summary>
        Public Shared Function GetDictLength(length As Long) As UInteger
            Dim size As Integer = MIN_DICTIONARY_SIZE
            While size < DefinitionConstant.LZHAM_DICTIONARY_SIZE AndAlso (1L << size) < length
                size += 1
            End While
            Return CUInt(size)
        End Function
    End Class

End Namespace
