' Chooses a background image for a log entry. The entry is looked up by its read position, and
' only an entry whose IsAlter flag is explicitly False gets the localized error background. True
' or unset leaves no background.
Imports System.Globalization
Imports System.Windows.Data
Imports System.Windows.Media

Namespace App.Presentation
  Public NotInheritable Class LogFlagToColorConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
      Dim bg As ImageSource = Nothing
      ' GetLog turns the read position into the log record, and IsAlter is nullable, so three
      ' cases follow.
      Dim b = RalroRixUtil.Util.LogUtil.GetLog(CType(value, RalroRixUtil.Model.LogModel.LogReadPosition)).IsAlter
      If (Not b.HasValue) Then
        bg = Nothing

      Else
        If (b.Value) Then
          bg = Nothing

        Else
          ' The False case is the only one that produces an image.
          bg = ImageHelper.ToImageSource(LocalizedStrings.GetErrorBackground())
        End If

      End If


      Return bg
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
      Throw New NotImplementedException()
    End Function
  End Class
End Namespace
