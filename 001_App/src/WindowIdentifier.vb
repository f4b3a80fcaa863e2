Imports App.Resources
Imports RalroRixUtil.View.Trigger

''' <summary>
''' View.WindowTrigger类的窗体类型识别者
''' </summary>
Public NotInheritable Class WindowIdentifier
    Implements IWindowIdentify
    ''' <summary>
    ''' Builds the lookup that the IWindowIdentify contract asks for, pairing each of thirteen
    ''' window and dialog types with a key string fetched from ResourceStrings.GetString by its
    ''' numeric id at call time. Lookups match keys exactly and case-sensitively, because the
    ''' dictionary uses the default string comparer. AboutWindow and AboutWindow2 get separate keys,
    ''' so each can be found on its own. Adding a window type means adding a new entry pairing its
    ''' key with the type.
    ''' </summary>
    Public Function getIdentify() As Dictionary(Of String, Type) Implements IWindowIdentify.getIdentify

        ' A new dictionary is built on each call. Keys must stay distinct, because the initializer
        ' calls Add and a duplicate key throws ArgumentException.
        Return New Dictionary(Of String, Type) From {
            {ResourceStrings.GetString(-315345149), GetType(StartupWindow)},
            {ResourceStrings.GetString(-315345048), GetType(ArchiveListWindow)},
            {ResourceStrings.GetString(-315345038), GetType(ErrorWindow)},
            {ResourceStrings.GetString(-315345057), GetType(LanguageSelectionDialog)},
            {ResourceStrings.GetString(-315345246), GetType(MainWindow)},
            {ResourceStrings.GetString(-315345228), GetType(PasswordDialog)},
            {ResourceStrings.GetString(-315345256), GetType(CompressionFormatDialog)},
            {ResourceStrings.GetString(-315345179), GetType(GridColumnsWindow)},
            {ResourceStrings.GetString(-315345205), GetType(MessageWindow)},
            {ResourceStrings.GetString(-315345190), GetType(AboutWindow)},
            {ResourceStrings.GetString(-315345364), GetType(AboutWindow2)},
            {ResourceStrings.GetString(-315345358), GetType(InfoWindow)},
            {ResourceStrings.GetString(-315345402), GetType(ViewerWindow)}
        }

    End Function

End Class
