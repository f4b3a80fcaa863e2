Namespace App
    ''' <summary>
    ''' SHGetFileInfo's file attribute, under the names that both file-type-name converters use.
    ''' </summary>
    <Flags>
    Public Enum FileAttributeFlags As UInteger
        Normal = &H80
        FILE_ATTRIBUTE_NORMAL = Normal
    End Enum

    ''' <summary>
    ''' SHGetFileInfo's flags, under the names that both file-type-name converters use.
    ''' </summary>
    <Flags>
    Public Enum FileInfoFlags As UInteger
        UseFileAttributes = &H10
        TypeName = &H400
        SHGFI_USEFILEATTRIBUTES = UseFileAttributes
        SHGFI_TYPENAME = TypeName
    End Enum
End Namespace
