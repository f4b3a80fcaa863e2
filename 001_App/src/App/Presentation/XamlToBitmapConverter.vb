' Turns a XAML string whose root is a Viewbox into a square bitmap. It is 128 pixels when the
' parameter equals a fixed resource string and 64 pixels otherwise. The bitmap is rendered at 96
' DPI, and converting back is not supported.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Media.Imaging
Imports System.Xaml
Imports System.IO
Imports System.Drawing
Imports System.Text

Namespace App.Presentation
''' <summary>
''' XAML文字列からアイコン画像を返すコンバータ
''' </summary>
Public NotInheritable Class XamlToBitmapConverter
  Implements IValueConverter
  Public Function Convert(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As Globalization.CultureInfo) As Object Implements IValueConverter.Convert
    Dim file As String = DirectCast(value, String)
    Dim retry As Viewbox = Nothing
    ' The text is written to memory as UTF-16 and read node by node into an object writer whose
    ' Result is the built root; any other root type makes the cast throw.
    Using stream As IO.Stream = NewMemoryStream(file)
      Using reader As New XamlXmlReader(stream)
        Using writer As New XamlObjectWriter(reader.SchemaContext)
          Do While reader.Read()
            writer.WriteNode(reader)
          Loop
          retry = DirectCast(writer.Result, Viewbox)
        End Using
      End Using
    End Using
    Using gx = Graphics.FromHwnd(IntPtr.Zero)
      Dim i As Integer = 128
      If ResourceStrings.anv(780153451).Equals(parameter) Then
        i = 128
      Else
        i = 64
      End If
      ' The Viewbox is in no visual tree, so Measure, Arrange and UpdateLayout give it its size by
      ' hand; without them it would render empty.
      retry.Width = i
      retry.Height = i
      'サイズを指定する
      retry.Measure(New System.Windows.Size(i, i))
      '配置を行う
      retry.Arrange(New Rect(0, 0, i, i))
      retry.UpdateLayout()

      Dim rtb = New RenderTargetBitmap(i, i, 96.0, 96.0, System.Windows.Media.PixelFormats.Pbgra32)
      rtb.Render(retry)

      Return rtb
    End Using
  End Function
  Private Function NewMemoryStream(value As String) As MemoryStream
    Dim by As New MemoryStream
    Dim dataByteArray As Byte() = Encoding.Unicode.GetBytes(value)
    by.Write(dataByteArray, 0, dataByteArray.Length)
    ' Rewinding is needed, or the reader would start at the end of the stream and find no content.
    by.Position = 0
    Return by
  End Function

  Public Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, ByVal culture As Globalization.CultureInfo) As Object Implements IValueConverter.ConvertBack
    Throw New NotImplementedException
  End Function

End Class

End Namespace
