Imports System.Collections.Concurrent
Imports System.IO
Imports RalroRixUtil.Model
Imports RalroRixUtil.Model.Setting

Namespace Util
    ''' <summary>
    ''' Message texts by key, read from the language files (Language\Message.&lt;code&gt;.xml next to
    ''' the program, e.g. Message.ja-JP.xml). Each file holds &lt;Message Id="key"&gt;text&lt;/Message&gt;
    ''' rows; {0}, {1}... in a text take the arguments.
    ''' </summary>
    Public Class XmlMessageUtil
        Private Const LANGUAGE_FOLDER As String = "Language"
        Private Const LANGUAGE_FILE_PREFIX As String = "Message"
        Private Const LANGUAGE_FILE_EXTENSION As String = ".xml"

        ''' <summary>Catalogues by language code, each file read once; Nothing for a code without file.</summary>
        Private Shared ReadOnly _catalogues As New ConcurrentDictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' The text of key in the current language with args put in. A key that the catalogue does
        ''' not hold (or Nothing) is returned as it is, without the args.
        ''' </summary>
        Public Shared Function GetMessageAsAid(key As String, ParamArray args() As Object) As String
            Dim text As String = Nothing
            If key Is Nothing OrElse Not GetCurrentCatalogue().TryGetValue(key, text) Then
                Return key
            End If
            If args Is Nothing OrElse args.Length = 0 Then
                Return text
            End If
            Return String.Format(text, args)
        End Function

        ''' <summary>
        ''' For value converters: the culture of the binding does not choose the language, the
        ''' settings do, as for every other message.
        ''' </summary>
        Public Shared Function GetMessageAsAid(key As String, culture As Globalization.CultureInfo) As String
            Return GetMessageAsAid(key)
        End Function

        ''' <summary>
        ''' The language files, keyed by their Label: the file name's inner extension, e.g. ".ja-JP"
        ''' for Message.ja-JP.xml, the form in which the language windows compare the stored
        ''' language with a file. Id equals Label. Empty when the language folder is missing.
        ''' </summary>
        Public Shared Function GetLanguages() As Dictionary(Of String, LanguageFileModel)
            Dim result As New Dictionary(Of String, LanguageFileModel)(StringComparer.OrdinalIgnoreCase)
            Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, LANGUAGE_FOLDER)
            If Not Directory.Exists(folder) Then
                Return result
            End If
            For Each file As String In Directory.GetFiles(folder, LANGUAGE_FILE_PREFIX & ".*" & LANGUAGE_FILE_EXTENSION).OrderBy(Function(f) f, StringComparer.OrdinalIgnoreCase)
                Dim label As String = Path.GetExtension(Path.GetFileNameWithoutExtension(file))
                If label.Length > 1 Then
                    result(label) = New LanguageFileModel With {.Id = label, .Label = label, .FilePath = file}
                End If
            Next
            Return result
        End Function

#Region "Texts read from XAML"
        Public Shared ReadOnly Property Cancel As String
            Get
                Return GetMessageAsAid("Cancel")
            End Get
        End Property

        Public Shared ReadOnly Property DataGridDescriptionName As String
            Get
                Return GetMessageAsAid("DataGridDescriptionName")
            End Get
        End Property

        Public Shared ReadOnly Property DataGridFormat As String
            Get
                Return GetMessageAsAid("DataGridFormat")
            End Get
        End Property

        Public Shared ReadOnly Property DataGridFormat2 As String
            Get
                Return GetMessageAsAid("DataGridFormat2")
            End Get
        End Property

        Public Shared ReadOnly Property SelectOrgazitionMessage As String
            Get
                Return GetMessageAsAid("SelectOrgazitionMessage")
            End Get
        End Property

        Public Shared ReadOnly Property SelectOrgazitionTitle As String
            Get
                Return GetMessageAsAid("SelectOrgazitionTitle")
            End Get
        End Property
#End Region

        ''' <summary>
        ''' The catalogue of the temporary language when it names a language file, else of the
        ''' language setting, else English for an en-US system and Japanese for any other, as the
        ''' language windows choose. A language is a Label (".ja-JP") or its code ("ja-JP").
        ''' </summary>
        Private Shared Function GetCurrentCatalogue() As Dictionary(Of String, String)
            Dim config As ExecuteFileConfig = ExecuteFileConfig.GetInstance()
            For Each name As String In {config.TemporaryLanguage, config.Language}
                If Not String.IsNullOrEmpty(name) AndAlso GetCatalogue(name) IsNot Nothing Then
                    Return GetCatalogue(name)
                End If
            Next
            Dim fallback As String = MessageUtil.MESSAGE_JA_FILE_NAME
            If New Globalization.CultureInfo("en-US").Equals(Globalization.CultureInfo.CurrentUICulture) Then
                fallback = MessageUtil.MESSAGE_EN_FILE_NAME
            End If
            Return If(GetCatalogue(fallback), New Dictionary(Of String, String))
        End Function

        ''' <summary>
        ''' The key/text table of one language, read once; Nothing when it has no file.
        ''' </summary>
        Private Shared Function GetCatalogue(language As String) As Dictionary(Of String, String)
            Return _catalogues.GetOrAdd(language.TrimStart("."c),
                Function(name As String)
                    Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, LANGUAGE_FOLDER, LANGUAGE_FILE_PREFIX & "." & name & LANGUAGE_FILE_EXTENSION)
                    If Not IO.File.Exists(file) Then
                        Return Nothing
                    End If
                    Dim table As New Dictionary(Of String, String)
                    For Each message As XElement In XDocument.Load(file).Root.Elements("Message")
                        table(CStr(message.Attribute("Id"))) = message.Value
                    Next
                    Return table
                End Function)
        End Function
    End Class
End Namespace
