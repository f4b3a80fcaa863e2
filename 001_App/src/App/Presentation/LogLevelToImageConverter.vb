' Picks the icon shown beside a log entry by its level. The bound value must be a LogReadPosition,
' and its Level selects a localized icon for Debug, Info, Warn or Error, turned into an image
' source by ImageHelper.ToImageSource. Conversion back is not supported.
Imports System.Globalization
Imports System.Windows.Data
Imports System.Windows.Media
Imports RalroRixUtil.Model.LogModel

Namespace App.Presentation
  Public NotInheritable Class LogLevelToImageConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
      Dim icon As ImageSource = Nothing
      ' CType throws if the binding supplies something other than a LogReadPosition, and reading
      ' Level fails on Nothing.
      Dim level As LogConstant.LogLevel = CType(value, LogReadPosition).Level

      Select Case level
        Case LogConstant.LogLevel.Debug
          icon = ImageHelper.ToImageSource(LocalizedStrings.DebugIcon)

        Case LogConstant.LogLevel.Info
          icon = ImageHelper.ToImageSource(LocalizedStrings.InfoIcon)

        Case LogConstant.LogLevel.Warn
          icon = ImageHelper.ToImageSource(LocalizedStrings.WarnIcon)

        Case LogConstant.LogLevel.Error
          icon = ImageHelper.ToImageSource(LocalizedStrings.ErrorIcon)

        ' Any level other than the four named ones falls here, so it still gets the unknown icon
        ' and is never left blank by the switch.
        Case Else
          icon = ImageHelper.ToImageSource(LocalizedStrings.UnknownIcon)
      End Select

      Return icon
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
      Throw New NotImplementedException()
    End Function
  End Class
End Namespace
