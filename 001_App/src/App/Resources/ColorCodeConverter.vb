' Converts a Boolean into a brush. For True it builds a solid brush from a six-digit hex RRGGBB
' converter parameter. For False it reads a "ResourceKey" property by reflection, looking it up on
' the runtime type of a system color resource key and reading it from InactiveCaptionBrushKey,
' then casts the result to SolidColorBrush.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data
Imports RalroRixUtil.Util
Imports System.Windows.Media

Namespace App.Resources
    '''<summary>
    ''' 値が真の場合はパラメーターのカラーコード(RRGGBB)の色のブラシを返し、
    ''' 偽の場合はシステムカラーのリソースから取得したブラシを返すコンバーターです。
    '''</summary>
    Public NotInheritable Class ColorCodeConverter
        Implements IValueConverter

        Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
            Dim isChecked As Boolean = CBool(value)
            Dim result As Object

            ' The parameter is sliced and parsed before the Boolean is checked, so it must hold at
            ' least six hex digits even when the value is False. For example, "FF8000" splits into
            ' "FF", "80" and "00".
            Dim sv = CStr(parameter).Substring(0, 2)
            Dim sg = CStr(parameter).Substring(2, 2)
            Dim sb = CStr(parameter).Substring(4, 2)

            ' Parsing in base 16 turns "FF" into 255, "80" into 128 and "00" into 0. Any non-hex
            ' digit throws FormatException.
            Dim rv = System.Convert.ToInt32(sv, 16)
            Dim rg = System.Convert.ToInt32(sg, 16)
            Dim rb = System.Convert.ToInt32(sb, 16)

            If isChecked Then
                ' Two hex digits always give 0 to 255, so each component fits the Byte that
                ' Color.FromRgb expects.
                result = New SolidColorBrush(Color.FromRgb(rv, rg, rb))
            Else
                Dim CaptionBrushKey As ResourceKey = SystemColors.InactiveCaptionBrushKey
                ' The property is found with instance, static, public and non-public flags
                ' together, so it is located whatever its visibility.
                result = CType(SystemColors.InactiveSelectionHighlightBrushKey.GetType.GetProperty("ResourceKey", System.Reflection.BindingFlags.Instance Or
                                             System.Reflection.BindingFlags.Static Or
                                             System.Reflection.BindingFlags.Public Or
                                             System.Reflection.BindingFlags.NonPublic).GetValue(CaptionBrushKey), SolidColorBrush)
            End If
            Return result

        End Function

        Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
            Throw New NotImplementedException
        End Function

    End Class
End Namespace
