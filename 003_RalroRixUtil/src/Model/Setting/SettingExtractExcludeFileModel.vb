Namespace Model.Setting
    ''' <summary>
    ''' Serializable so the whole entry list can be copied or stored with the settings.
    ''' </summary>
    <Serializable()>
    Public Class SettingExtractExcludeFileModel
        Public Property Guid As Guid
        ''' <summary>
        ''' Stored as a plain Integer rather than as TargetKind, so any number can be assigned and
        ''' the compiler won't restrict it to a defined member.
        ''' </summary>
        Public Property TargetType As Integer
        Public Property Keyword As String
        ''' <summary>
        ''' Nullable, so an entry can be True, False or Nothing, and code reading it must decide how
        ''' Nothing is treated.
        ''' </summary>
        Public Property Enabled As Boolean?

        ''' <summary>
        ''' TargetTypeの値(DefineDataSetCode.CODE_EXCLUDE_FILEnと同じ値)
        ''' </summary>
        Public Enum TargetKind
            FILE_NAME_HEAD = 0
            FILE_NAME_ENDS = 1
            FILE_NAME_CONTAINS = 2
            FILE_SIZE_SMALLER = 3
            FILE_SIZE_LARGER = 4
            FILE_SIZE_KB_SMALLER = 5
            FILE_SIZE_KB_LARGER = 6
            FILE_SIZE_MB_SMALLER = 7
            FILE_SIZE_MB_LARGER = 8
            ''' <summary>
            ''' The numbers jump between groups: 0–8 are file name and size, 10–12 folder name,
            ''' 20–23 image size. A cast from TargetType matches only these exact values.
            ''' </summary>
            FOLDERNAME_HEAD = 10
            FOLDERNAME_ENDS = 11
            FOLDERNAME_CONTAINS = 12
            IMAGE_WIDTH_SMALLER = 20
            IMAGE_HEIGHT_SMALLER = 21
            IMAGE_WIDTH_LARGER = 22
            IMAGE_HEIGHT_LARGER = 23
        End Enum
    End Class
End Namespace
