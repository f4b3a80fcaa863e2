Namespace App.Resources
Partial Public Class AboutWindow2

End Class
End Namespace
