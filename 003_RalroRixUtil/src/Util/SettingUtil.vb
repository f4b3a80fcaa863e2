Imports System.Configuration
Imports System.IO
Imports System.Xml.Serialization
Imports RalroRixUtil.Model.Setting

Namespace Util
    ''' <summary>
    ''' The extract, compress and file-compress settings. They live as XmlSerializer text in the
    ''' program's settings (properties SettingExtract, SettingCompress, SettingFileComp) given to
    ''' Initialize; each is read once and the same instance is handed out until SaveSetting writes
    ''' them back. Without Initialize they are defaults kept in memory only.
    ''' </summary>
    Public Class SettingUtil
        ''' <summary>The file name of the shared settings file (see LoadSetting).</summary>
        Public Const Settings As String = "setting"

        Private Const SETTING_EXTRACT As String = "SettingExtract"
        Private Const SETTING_COMPRESS As String = "SettingCompress"
        Private Const SETTING_FILECOMP As String = "SettingFileComp"

        Private Shared ReadOnly _lock As New Object
        Private Shared _settings As ApplicationSettingsBase
        Private Shared _extract As SettingExtractModel
        Private Shared _compress As SettingCompressModel
        Private Shared _fileComp As SettingFileCompModel

        ''' <summary>
        ''' Sets the program's settings that the models are read from and saved to; models read
        ''' before are dropped.
        ''' </summary>
        Public Shared Sub Initialize(settings As ApplicationSettingsBase)
            SyncLock _lock
                _settings = settings
                _extract = Nothing
                _compress = Nothing
                _fileComp = Nothing
            End SyncLock
        End Sub

        Public Shared Function GetExtraxtSetting() As SettingExtractModel
            SyncLock _lock
                If _extract Is Nothing Then _extract = ReadModel(Of SettingExtractModel)(SETTING_EXTRACT)
                Return _extract
            End SyncLock
        End Function

        Public Shared Function GetCompressSetting() As SettingCompressModel
            SyncLock _lock
                If _compress Is Nothing Then _compress = ReadModel(Of SettingCompressModel)(SETTING_COMPRESS)
                Return _compress
            End SyncLock
        End Function

        Public Shared Function GetFileCompSetting() As SettingFileCompModel
            SyncLock _lock
                If _fileComp Is Nothing Then _fileComp = ReadModel(Of SettingFileCompModel)(SETTING_FILECOMP)
                Return _fileComp
            End SyncLock
        End Function

        ''' <summary>
        ''' Writes the models read so far back into the settings and saves them.
        ''' </summary>
        Public Shared Sub SaveSetting()
            SyncLock _lock
                If _settings Is Nothing Then
                    Return
                End If
                If _extract IsNot Nothing Then _settings(SETTING_EXTRACT) = ToXml(_extract)
                If _compress IsNot Nothing Then _settings(SETTING_COMPRESS) = ToXml(_compress)
                If _fileComp IsNot Nothing Then _settings(SETTING_FILECOMP) = ToXml(_fileComp)
                _settings.Save()
            End SyncLock
        End Sub

        ''' <summary>
        ''' Reads a settings file written by XmlSerializer. A file that does not exist yet gives a
        ''' new T with its defaults.
        ''' </summary>
        Public Shared Function LoadSetting(Of T As New)(path As String) As T
            If Not File.Exists(path) Then
                Return New T()
            End If
            Using stream As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read)
                Return DirectCast(New XmlSerializer(GetType(T)).Deserialize(stream), T)
            End Using
        End Function

        ''' <summary>
        ''' The model stored under the settings property name; an empty value (first start) gives
        ''' the model's defaults.
        ''' </summary>
        Private Shared Function ReadModel(Of T As New)(name As String) As T
            Dim xml As String = If(_settings Is Nothing, Nothing, CStr(_settings(name)))
            If String.IsNullOrEmpty(xml) Then
                Return New T()
            End If
            Using reader As New StringReader(xml)
                Return DirectCast(New XmlSerializer(GetType(T)).Deserialize(reader), T)
            End Using
        End Function

        Private Shared Function ToXml(model As Object) As String
            Using writer As New StringWriter()
                Dim serializer As New XmlSerializer(model.GetType())
                serializer.Serialize(writer, model)
                Return writer.ToString()
            End Using
        End Function
    End Class
End Namespace
