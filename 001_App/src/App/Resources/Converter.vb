' Holds WPF binding value converters that turn view-model values into display forms: a string into
' a row of asterisks, a message key into text through XmlMessageUtil, a System.Drawing image into
' a 64×64 thumbnail image source, a XAML string into a rendered bitmap, and a byte count into a
' rounded-up kilobyte label. Each class works alone and none shares state with another.
' ConvertBack returns a fixed string in three of them and throws NotImplementedException in the
' other two.
Namespace App.Resources

    Public NotInheritable Class PasswordMaskConverter
        Implements System.Windows.Data.IValueConverter

        Public Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object,
                                ByVal culture As System.Globalization.CultureInfo) As Object _
                                Implements System.Windows.Data.IValueConverter.Convert

            ' Nothing passes DirectCast as Nothing and is caught by IsNullOrEmpty, and DBNull is
            ' caught by IsDBNull. Any other value that is not a String throws InvalidCastException
            ' at the DirectCast.
            If IsDBNull(value) OrElse String.IsNullOrEmpty(DirectCast(value, String)) Then
                Return String.Empty
            End If

            ' One asterisk per character keeps the mask the same length as the text, so "abc"
            ' shows as "***".
            Dim builder As New System.Text.StringBuilder
            For i As Integer = 0 To value.ToString.Length - 1
                builder.Append("*"c)
            Next
            Return builder.ToString
        End Function

        Public Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object,
                                    ByVal culture As System.Globalization.CultureInfo) As Object _
                                    Implements System.Windows.Data.IValueConverter.ConvertBack
            ' Returns the same fixed string whatever value arrives, so the masked text is never
            ' passed back to the source.
            Return "TwoWay"
        End Function

    End Class

    Public NotInheritable Class MessageConverter
        Implements System.Windows.Data.IValueConverter

        Public Function Convert(ByVal value As Object, ByVal targetType As System.Type,
                                ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object _
                                Implements System.Windows.Data.IValueConverter.Convert

            ' CStr turns Nothing into Nothing, and the lookup is given the binding's culture
            ' argument.
            Dim msg As String = RalroRixUtil.Util.XmlMessageUtil.GetMessageAsAid(CStr(value), culture)

            ' A missing message becomes an empty string, so the target gets blank text instead of
            ' Nothing.
            If msg Is Nothing Then
                Return String.Empty
            End If

            Return msg
        End Function

        Public Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type,
                                    ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object _
                                    Implements System.Windows.Data.IValueConverter.ConvertBack

            Return "TwoWay"
        End Function

    End Class

    Public NotInheritable Class ThumbnailConverter
        Implements System.Windows.Data.IValueConverter
        ''' <summary>
        ''' 画像変換
        ''' </summary>
        ''' <param name="value">プロパティの値。</param>
        ''' <param name="targetType">バインディングのターゲット プロパティの型。</param>
        ''' <param name="parameter">使用するコンバータ パラメータ。</param>
        ''' <param name="culture">使用するカルチャ。</param>
        ''' <returns>サムネイル画像</returns>
        Public Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
            ' GetThumbnailImage requires an abort callback, and ShouldAbort supplies it.
            Dim myCallback As New System.Drawing.Image.GetThumbnailImageAbort(AddressOf ShouldAbort)
            ' The source must be a System.Drawing.Image. It is copied into a new Bitmap, so these
            ' Using blocks dispose only the copy and not the bound image.
            Using bmp As New System.Drawing.Bitmap(CType(value, System.Drawing.Image))
                ' Width and height are both fixed at 64, so a non-square source is stretched: a
                ' 200×100 image becomes 64×64.
                Using thumb As System.Drawing.Image = bmp.GetThumbnailImage(64, 64, myCallback, System.IntPtr.Zero)
                    Using thumbBmp As New System.Drawing.Bitmap(thumb)
                        ' The Return inside the Using blocks still disposes thumbBmp, thumb and
                        ' bmp after GetImageSource has produced its result.
                        Return RalroRixUtil.Util.NativeMethods.GetImageSource(thumbBmp)
                    End Using
                End Using
            End Using
        End Function
        ''' <summary>
        ''' サムネイル作成中止の問い合わせ
        ''' </summary>
        ''' <returns>常にTrue</returns>
        Public Function ShouldAbort() As Boolean
            Return True
        End Function
        Public Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
            Return "TwoWay"
        End Function

    End Class

    Public NotInheritable Class XamlToImageConverter
        Implements System.Windows.Data.IValueConverter
        ''' <summary>
        ''' 画像変換
        ''' </summary>
        ''' <param name="value">画像文字列。</param>
        ''' <param name="targetType">バインディングのターゲット プロパティの型。</param>
        ''' <param name="parameter">使用するコンバータ パラメータ。</param>
        ''' <param name="culture">使用するカルチャ。</param>
        ''' <returns>サムネイル画像</returns>
        Public Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
            ' The value must be a XAML string whose root element is a Viewbox.
            Dim icoMime As String = CType(value, String)
            Dim viewb As System.Windows.Controls.Viewbox = Nothing
            ' The XAML nodes are streamed from the reader into an object writer, which builds the
            ' object graph. Result holds the root only after every node has been written, so the
            ' cast follows the loop.
            Using ms As System.IO.MemoryStream = GetStreamMemoryBygString(icoMime)
                Using xamlReader As New System.Xaml.XamlXmlReader(ms)
                    Using writer As New System.Xaml.XamlObjectWriter(xamlReader.SchemaContext)
                        While xamlReader.Read()
                            writer.WriteNode(xamlReader)
                        End While
                        ' A root of any other type throws InvalidCastException here.
                        viewb = CType(writer.Result, System.Windows.Controls.Viewbox)
                    End Using
                End Using
            End Using
            Using graphics = System.Drawing.Graphics.FromHwnd(System.IntPtr.Zero)
                ' The default edge length is 128 pixels. "MenuItem" gives 64, while "Button" and
                ' any other parameter, including Nothing, keep 128.
                Dim scale As Integer = 128
                Select Case CType(parameter, String)
                    Case "Button"
                        scale = 128
                    Case "MenuItem"
                        scale = 64
                End Select
                viewb.Width = scale
                viewb.Height = scale

                ' The Viewbox belongs to no visual tree, so layout must be run by hand. Without
                ' Measure and Arrange it has no size and renders nothing.
                viewb.Measure(New System.Windows.Size(scale, scale))
                viewb.Arrange(New System.Windows.Rect(0, 0, scale, scale))
                viewb.UpdateLayout()
                ' At 96 DPI one device-independent unit equals one pixel, so a scale of 64 yields
                ' a bitmap of 64×64 pixels.
                Dim img As New System.Windows.Media.Imaging.RenderTargetBitmap(scale, scale, 96, 96, System.Windows.Media.PixelFormats.Pbgra32)

                img.Render(viewb)

                Return img
            End Using
        End Function
        ''' <summary>
        ''' StringからStreamへの変換
        ''' </summary>
        ''' <param name="value">XAMLの文字列表現</param>
        Private Function GetStreamMemoryBygString(ByVal value As String) As System.IO.MemoryStream
            ' Encoding.Unicode writes UTF-16 little-endian bytes. A Nothing string makes GetBytes
            ' throw ArgumentNullException.
            Dim res = New System.IO.MemoryStream
            Dim binary() As Byte = System.Text.Encoding.Unicode.GetBytes(value)
            res.Write(binary, 0, binary.Length)
            ' Rewinding is required because Write leaves the position at the end, and the XAML
            ' reader would otherwise find nothing to read.
            res.Position = 0
            Return res
        End Function
        Public Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
            Throw New System.NotImplementedException()
        End Function
    End Class

    Public NotInheritable Class DataTypeIntConverter
        Implements System.Windows.Data.IValueConverter

        ''' <summary>
        ''' サイズをKB単位の文字列に変換
        ''' </summary>
        ''' <param name="value">サイズ(バイト単位)</param>
        ''' <param name="targetType">バインディングのターゲット プロパティの型。</param>
        ''' <param name="parameter">使用するコンバータ パラメータ。</param>
        ''' <param name="culture">使用するカルチャ。</param>
        ''' <returns>サイズ(KB単位）</returns>
        Public Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert

            ' DirectCast accepts only a boxed Long or Nothing. A boxed Integer or any other type
            ' throws InvalidCastException.
            Dim size As System.Nullable(Of Long) = DirectCast(value, System.Nullable(Of Long))
            If size.HasValue Then
                ' VB's / is floating division, so sizes round up to the next whole kilobyte: 1500
                ' gives 1.46, then 2, then "2KB". 1048576 gives "1,024KB", and 0 gives "0KB"
                ' because the last 0 in the format always prints a digit. The group separator
                ' comes from the current thread culture, not from the culture argument.
                Return CLng(System.Math.Ceiling(size.Value / 1024)).ToString("##,0" + "KB")
            Else
                ' A missing size is passed through as Nothing.
                Return Nothing
            End If

        End Function

        Public Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
            Throw New System.NotImplementedException()
        End Function

    End Class

End Namespace
