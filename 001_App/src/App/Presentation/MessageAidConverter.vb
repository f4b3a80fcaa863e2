' Turns a bound key into a message by putting a fixed resource prefix before the key and looking
' it up through XmlMessageUtil for the binding's culture. Converting back always returns a fixed
' resource string.
Imports System.Windows.Data
Imports RalroRixUtil.Util

Namespace App.Presentation
''' <summary>
''' キーからメッセージを返すコンバータ
''' </summary>
Public NotInheritable Class MessageAidConverter
  Implements IValueConverter
  Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As Globalization.CultureInfo) As Object Implements IValueConverter.Convert
    ' Calling value.ToString() makes a Nothing value throw instead of being converted.
    Return XmlMessageUtil.GetMessageAsAid(ResourceStrings.anv(780153386) & value.ToString(), culture)
  End Function

  Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As Globalization.CultureInfo) As Object Implements IValueConverter.ConvertBack
    Return ResourceStrings.anv(780153370)
  End Function
End Class
End Namespace
