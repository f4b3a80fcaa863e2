' Event data wrapping a WPF TextBox whose text is meant for the clipboard. The box is fixed at
' construction and exposed read-only, and this class does no copying itself.
Imports System.Windows.Controls

Namespace Model.EventArg
''' <summary>
''' クリップボードへコピーしたい文字列を所有するオブジェクトをラップします
''' </summary>
Public Class CopyToClipBoardEventArgs
    Inherits EventArgs

    Private _textBox As TextBox

    ''' <param name="tbox">コピーしたい文字列を所有するオブジェクトを指定します</param>
    Sub New(tbox As TextBox)
        _textBox = tbox
    End Sub

    ''' <summary>
    ''' クリップボードへコピーしたい文字列を所有するオブジェクト
    ''' </summary>
    ReadOnly Property TextBox As TextBox
        Get
            Return Me._textBox
        End Get
    End Property

End Class
End Namespace
