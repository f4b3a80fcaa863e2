' Builds a WPF Viewbox from a XAML string and renders it into a square bitmap for data binding.
' The string becomes a stream through GetStreamFromString. A XamlXmlReader node loop then feeds a
' XamlObjectWriter, which yields the Viewbox. The edge length comes from a base of 32 px, scaled
' by screen DPI and an optional IconSize name in the parameter. The Viewbox is then laid out at
' that size and drawn into a RenderTargetBitmap. ConvertBack always throws, so bindings must be
' one-way.
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Windows.Data
Imports System.Windows.Controls
Imports System.Windows.Media
Imports System.Xaml
Imports System.Windows
Imports System.Windows.Media.Imaging

Public NotInheritable Class XamlBitmapConverter
    Implements IValueConverter

    Enum IconSize
        Large
        Small = 10
    End Enum


    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert

        Dim xamlCode As String = CType(value, String)

        Dim viewBox As Viewbox = Nothing

        Using memoryStream As Stream = GetStreamFromString(xamlCode)

            Using xamlReader As New XamlXmlReader(memoryStream)

                Using xamlWriter As New XamlObjectWriter(xamlReader.SchemaContext)

                    ' Each node is copied from reader to writer. Result holds the finished object
                    ' graph only after the last node is written.
                    While xamlReader.Read()
                        xamlWriter.WriteNode(xamlReader)
                    End While

                    ' A root element other than Viewbox makes this cast throw.
                    viewBox = CType(xamlWriter.Result, Viewbox)

                End Using

            End Using

        End Using

        Dim kind As IconSize = IconSize.Large

        If Not String.IsNullOrEmpty(DirectCast(parameter, String)) Then
            ' Only the exact names "Large" or "Small" resolve. Any other text finds no field and
            ' fails here.
            kind = CType(GetType(IconSize).GetField(parameter.ToString()).GetValue(Nothing), IconSize)
        End If

        Dim size As Integer = 32
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            If kind = IconSize.Large Then
                ' The multiplier depends on the exact DPI: Large at 120 DPI gives 32*4 = 128 px.
                ' Large at any unlisted DPI gives 192.
                Select Case g.DpiY
                    Case 96
                        size *= 3
                    Case 120
                        size *= 4
                    Case 144
                        size *= 5
                    Case Else
                        size *= 6
                End Select
            Else
                ' Small at 144 DPI gives 64 px. Small at any unlisted DPI gives 96.
                Select Case g.DpiY
                    Case 96
                        size *= 1
                    Case 120
                        size *= 2
                    Case 144
                        size *= 2
                    Case Else
                        size *= 3
                End Select
            End If
        End Using

        viewBox.Width = CDbl(size)
        viewBox.Height = CDbl(size)
        ' The Viewbox never joins a visual tree, so layout is forced by hand. Without Measure and
        ' Arrange it would have no size and would render nothing.
        viewBox.Measure(New System.Windows.Size(CDbl(size), CDbl(size)))
        viewBox.Arrange(New Rect(0, 0, CDbl(size), CDbl(size)))
        viewBox.UpdateLayout()

        ' At 96 DPI one layout unit maps to one pixel, so the bitmap exactly covers the arranged
        ' area.
        Dim bitmap As New RenderTargetBitmap(size, size, 96, 96, PixelFormats.Pbgra32)
        bitmap.Render(CType(viewBox, Visual))

        Return bitmap

    End Function

    Private Function GetStreamFromString(data As String) As MemoryStream

        Dim result As New MemoryStream

        Dim byteData() As Byte = Encoding.Unicode.GetBytes(data)

        result.Write(byteData, 0, byteData.Length)
        ' The stream is rewound so the XAML reader starts at the first byte rather than at the end
        ' just written.
        result.Position = 0

        Return result

    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function

End Class
