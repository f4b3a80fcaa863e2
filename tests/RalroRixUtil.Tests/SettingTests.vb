Imports System.Configuration
Imports System.IO
Imports System.Xml.Serialization
Imports RalroRixUtil.Model.Setting
Imports RalroRixUtil.Util

''' <summary>
''' The settings the programs keep: the models SettingUtil stores in the program's settings, and
''' the shared settings file that LoadSetting reads.
''' </summary>
<Collection("ProgramState")>
Public Class SettingTests

    ''' <summary>
    ''' The settings properties that SettingUtil reads and writes through the indexer, declared as
    ''' the programs' settings classes declare them.
    ''' </summary>
    Private NotInheritable Class ProgramSettings : Inherits ApplicationSettingsBase
        <UserScopedSetting> Public Property SettingExtract As String
        <UserScopedSetting> Public Property SettingCompress As String
        <UserScopedSetting> Public Property SettingFileComp As String
    End Class

    <Fact>
    Public Sub CompressSettingIsSavedWithThePasswordEncryptedAndLoadedAgain()
        Dim settings As New ProgramSettings()
        Dim saves As Integer = 0
        ' The save is counted and then cancelled, so nothing is written to the user's profile.
        AddHandler settings.SettingsSaving, Sub(sender, e)
                                                saves += 1
                                                e.Cancel = True
                                            End Sub
        Try
            SettingUtil.Initialize(settings)
            Dim first As SettingCompressModel = SettingUtil.GetCompressSetting()
            Assert.Equal(SettingCompressModel.CompressFormat.CODE_COMP_ZIP6, first.Format)
            first.Format = SettingCompressModel.CompressFormat.CODE_COMP_TARXZ
            first.DefaultPassword = "pa55word"
            SettingUtil.SaveSetting()

            Dim stored As String = CStr(settings("SettingCompress"))
            Assert.Equal(1, saves)
            Assert.DoesNotContain("pa55word", stored)
            Assert.Contains(first.CryptDefaultPassword, stored)

            SettingUtil.Initialize(settings)
            Dim loaded As SettingCompressModel = SettingUtil.GetCompressSetting()
            Assert.NotSame(first, loaded)
            Assert.Equal(SettingCompressModel.CompressFormat.CODE_COMP_TARXZ, loaded.Format)
            Assert.Equal("pa55word", loaded.DefaultPassword)
        Finally
            SettingUtil.Initialize(Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub CommonSettingsFileIsReadAndAMissingOneGivesDefaults()
        Dim file As String = Path.Combine(Path.GetTempPath(), "RalroRixSettingTest." & Guid.NewGuid().ToString("N"))
        Assert.Null(SettingUtil.LoadSetting(Of CommonSettings)(file).Language)
        Try
            Using stream As FileStream = IO.File.Create(file)
                Call New XmlSerializer(GetType(CommonSettings)).Serialize(stream, New CommonSettings With {.Language = MessageUtil.MESSAGE_EN_FILE_NAME})
            End Using
            Assert.Equal(MessageUtil.MESSAGE_EN_FILE_NAME, SettingUtil.LoadSetting(Of CommonSettings)(file).Language)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
