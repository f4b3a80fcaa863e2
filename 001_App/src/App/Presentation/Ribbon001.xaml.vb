#Region "Imports"

Imports RalroRixUtil.Util
Imports RalroRixUtil.Util.MessageOutput.AppLog
Imports RalroRixUtil.Util.MessageOutput.MsgBox
Imports RalroRixUtil.Util.Settings

Imports RalroRixUtil.Store.Definition

Imports RalroRixUtil.Singleton

Imports RalroRixUtil.Control




#End Region

Namespace App.Presentation
Partial Public NotInheritable Class MainWindow

End Class
End Namespace
