Imports System.Globalization
Imports System.Windows.Data
Imports RalroRixUtil.Util

Namespace App
''' <summary>
''' 名称取得バリューコンバーター.
''' </summary>
Public NotInheritable Class MessageToAidConverter
    Implements IValueConverter

    ''' <summary>
    ''' 変換用のコールバックメソッド.
    ''' </summary>
    ''' <param name="value">変換元データ.</param>
    ''' <param name="targetType">変換タイプ.</param>
    ''' <param name="parameter">コマンドパラメータ.</param>
    ''' <param name="culture">カルチャ情報.</param>
    ''' <returns>変換後データ.</returns>
    Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert
        ' メッセージを取得 
        Dim name = XmlMessageUtil.GetMessageAsAid(CStr(value), culture)

        ' メッセージがNothingの場合、空文字を返します.
        If name Is Nothing Then
            ' Bindings get an empty string instead of Nothing when no message exists for the id.
            Return String.Empty
        End If

        Return name
    End Function

    ''' <summary>
    ''' 逆変換用のコールバックメソッド.
    ''' </summary>
    ''' <param name="value">変換元データ.</param>
    ''' <param name="targetType">変換タイプ.</param>
    ''' <param name="parameter">コマンドパラメータ.</param>
    ''' <param name="culture">カルチャ情報.</param>
    ''' <returns>変換後データ.</returns>
    Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        ' One-way only: edits in the target are never turned back into a message id.
        Return Nothing
    End Function
End Class
End Namespace
