' Pairs the fields that describe a load or extract order for one archive (OrderType, ArchiveName,
' Parent, IsTemporary, ExtractKey, Row) with the fields that describe its outcome (Result, both
' sizes, TemporaryFilePath, Exception, Logs). The class is marked serializable and derives from
' CommunicationDataModel.
Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Util
Imports System.IO

Namespace Model.Extract.ItemModel
    <Serializable> _
    Public Class ArchiveItemModel
        Inherits CommunicationDataModel

        Enum Mode
            Load = 0
            Extract = 1
        End Enum

        Public Property OrderType As Mode
        Public Property ArchiveName As String
        Public Property Parent As String
        Public Property IsTemporary As Boolean
        Public Property ExtractKey As String

        Public Property Row As ArchiveInfoModel


        Public Property Result As DefineDataSetCode.ExtractStatus
        Public Property CompressSize As Long
        Public Property NoCompressSize As Long
        Public Property TemporaryFilePath As String
        Public Property Exception As Exception
        Public Property Logs() As List(Of LogEntryModel)

        ''' <summary>
        ''' Strips at most two extensions, so a double extension goes too: "data.tar.gz" becomes
        ''' "data.tar" and then "data", while "a.b.tar.gz" stops at "a.b".
        ''' Path.GetFileNameWithoutExtension also drops any directory part of ArchiveName.
        ''' </summary>
        Public Function GetFileNameWithoutExtension() As String
            Dim result As String = ArchiveName
            For i As Integer = 0 To 1
                If Path.HasExtension(result) Then
                    result = Path.GetFileNameWithoutExtension(result)
                End If
            Next
            Return result
        End Function
    End Class
End Namespace
