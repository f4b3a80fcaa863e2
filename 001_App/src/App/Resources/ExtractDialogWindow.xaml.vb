Namespace App.Resources
Partial Public Class ExtractDialogWindow
End Class
End Namespace
