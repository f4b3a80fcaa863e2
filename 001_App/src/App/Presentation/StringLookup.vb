' Non-generic string-to-string dictionary that XAML can declare as a resource; OpenWindowAction
' reads one.
Namespace App.Presentation
Public NotInheritable Class StringLookup
	Inherits Dictionary(Of String, String)
End Class
End Namespace
