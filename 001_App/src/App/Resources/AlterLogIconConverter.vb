' Converts a log read position into an icon for binding. It looks the log up through
' LogUtil.GetLog and returns an image only when the log's IsAlter flag is set and False. An unset
' flag or True gives Nothing, so no icon is shown. The converter works one way only.
Imports System.Globalization
Imports System.Windows.Data
Imports System.Windows.Media
Imports RalroRixUtil.Util

Namespace App.Resources
    '''<summary>
    ''' ログの変更有無(IsAlter)が偽の場合にアイコンを返すコンバーターです。
    '''</summary>
    Public NotInheritable Class AlterLogIconConverter
        Implements IValueConverter

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            Dim imageSource As ImageSource = Nothing
            ' The bound value must be a LogReadPosition, or CType throws.
            Dim isAlter = LogUtil.GetLog(CType(value, RalroRixUtil.Model.LogModel.LogReadPosition)).IsAlter
            ' A flag with no value is treated like True, so no icon is shown.
            If Not isAlter.HasValue Then
                imageSource = Nothing
            ElseIf isAlter.Value Then
                imageSource = Nothing
            Else
                imageSource = NativeMethods.GetImageSource(LocalizedResources.LocalizedImage19())
            End If
            Return imageSource
        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            Throw New NotImplementedException
        End Function
    End Class
End Namespace
