Namespace Model.Setting
    ''' <summary>
    ''' Serializable so the whole entry list can be copied or stored with the settings.
    ''' </summary>
    <Serializable()>
    Public Class SettingExtractExcludeFileModel
        Public Property Guid As Guid
        Public Property TargetType As Integer
        Public Property Keyword As String
        Public Property Enabled As Boolean?
    End Class
End Namespace
