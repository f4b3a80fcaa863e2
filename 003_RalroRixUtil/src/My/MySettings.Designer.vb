Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        Private Sub MySettings_SettingsLoaded(sender As Object, e As Global.System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            Dim version As String = FileVersionInfo.GetVersionInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, "")).FileVersion
            Dim localPath As String() = {Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), My.Application.Info.CompanyName, "", version, ""}
            Dim roamingPath As String() = {Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), My.Application.Info.CompanyName, "", version, ""}
            Global.System.Configuration.ConfigurationManager.OpenMappedExeConfiguration(New Global.System.Configuration.ExeConfigurationFileMap() With {.MachineConfigFilename = "", .ExeConfigFilename = "", .LocalUserConfigFilename = IO.Path.Combine(localPath), .RoamingUserConfigFilename = ""}, Global.System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal)
            If Debugger.IsAttached Then Debugger.Break()
        End Sub
    End Class
End Namespace
