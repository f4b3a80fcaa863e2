Imports RalroRixUtil.Model.LogModel
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

''' <summary>
''' Tests that change the program's shared state (ExecuteFileConfig, LogUtil, SettingUtil) run
''' one at a time, after the others.
''' </summary>
<CollectionDefinition("ProgramState", DisableParallelization:=True)>
Public Class ProgramStateCollection
End Class

''' <summary>
''' Message texts from the language files, in the language the programs set in ExecuteFileConfig.
''' </summary>
<Collection("ProgramState")>
Public Class MessageTests
    Implements IDisposable

    Private ReadOnly _config As ExecuteFileConfig = ExecuteFileConfig.GetInstance()

    Public Sub New()
        _config.Language = MessageUtil.MESSAGE_EN_FILE_NAME
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _config.Language = Nothing
        _config.TemporaryLanguage = Nothing
    End Sub

    <Fact>
    Public Sub KeyWithArgumentsGivesItsText()
        Assert.Equal("The folder out could not be created while processing a.zip.",
                     XmlMessageUtil.GetMessageAsAid("CreateFolderException", "out", "a.zip"))
    End Sub

    <Fact>
    Public Sub UnknownKeyIsReturnedAsItIs()
        Assert.Equal("NoSuchMessage", XmlMessageUtil.GetMessageAsAid("NoSuchMessage", "a.zip"))
    End Sub

    <Fact>
    Public Sub TemporaryLanguageWinsOverTheLanguageSetting()
        _config.Language = MessageUtil.MESSAGE_JA_FILE_NAME
        Assert.Equal("キャンセル", XmlMessageUtil.GetMessageAsAid("Cancel"))
        _config.TemporaryLanguage = MessageUtil.MESSAGE_EN_FILE_NAME
        Assert.Equal("Cancel", XmlMessageUtil.GetMessageAsAid("Cancel"))
    End Sub

    <Fact>
    Public Sub LogIdGivesItsMessageWithParams()
        Dim entry As New LogEntryModel(LogEntryModel.LogId.S_10000, {"docs", "docs.zip"})
        Assert.Equal("Compressed docs into docs.zip.", entry.Message)
        Assert.Equal(LogConstant.LogLevel.Info, entry.Level)
    End Sub
End Class
