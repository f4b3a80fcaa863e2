' Turns an archive entry's data stream into an independent bitmap. It also exposes a fixed list of
' image extensions read from resource strings.
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model.ExceptionModel

Public NotInheritable Class ImageLoader
    Private Shared ReadOnly ImageEXTNames As String() =
        {
            ResourceStrings.GetString(-315348208), ResourceStrings.GetString(-315348115), ResourceStrings.GetString(-315348102), ResourceStrings.GetString(-315348105), ResourceStrings.GetString(-315348148), ResourceStrings.GetString(-315348136)
        }

    ''' <summary>
    ''' 获取图片格式文件
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetSupportedExtensions() As String()
        ' The same shared array is returned to every caller, so changing an element changes it for
        ' all callers.
        Return ImageEXTNames
    End Function


    ''' <summary>
    ''' 从项获取图片
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function LoadBitmap(ByVal entry As AbstractEntry) As System.Drawing.Bitmap
        Using dataStream As System.IO.Stream = entry.GetStream()
            Try
                Using sourceImage As System.Drawing.Image = System.Drawing.Image.FromStream(dataStream)
                    ' Copying into a new Bitmap detaches the result from the stream. GDI+ needs a
                    ' FromStream image's stream to stay open, and both are disposed on return.
                    Return New System.Drawing.Bitmap(sourceImage)
                End Using
            Catch
                ' Any decode or copy failure becomes NotPictureException carrying the entry path.
                ' Errors from GetStream itself are outside the Try and propagate unchanged.
                Throw New NotPictureException(entry.FullPath)
            End Try
        End Using
    End Function
End Class
