Namespace App.Resources
Partial Public Class OpenDirWin

End Class
End Namespace
