' Reports whether a bound value has text. DBNull gives False. Otherwise the value is converted
' with CType to String, and Nothing or an empty string gives False. Anything else gives True, so a
' number such as 5 converts to "5" and yields True.
Imports System.Globalization
Imports System.Windows.Data

Namespace App.Presentation
Public NotInheritable Class NonEmptyConverter
	Implements IValueConverter

	Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
		If IsDBNull(value) Then
			Return False
		ElseIf String.IsNullOrEmpty(CType(value, String)) Then
			Return False
		Else
			Return True
		End If

	End Function

	Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
		Throw New NotImplementedException
	End Function
End Class
End Namespace
