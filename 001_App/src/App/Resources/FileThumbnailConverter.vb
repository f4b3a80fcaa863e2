' A multi-value converter that turns an archive entry into an image. values(0) is the entry, and
' the Boolean values(1) picks a 256-pixel thumbnail or a 48-pixel icon. Files with a supported
' picture extension are decoded and shrunk when larger than that size. ".ico" files are read at
' the requested size. Other files, and pictures or icons that fail to load with the caught
' exception types, fall back to the shell icon for the file name.
Imports System.Globalization
Imports System.Windows.Data
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Util
Imports System.Drawing.Imaging
Imports System.Windows.Media
Imports System.Drawing
Imports System.IO

Namespace App.Resources
    '''<summary>
    '''ZIPファイル内のファイルアイコンとサムネイルを取得するコンバーターです。
    '''</summary>
    Public NotInheritable Class FileThumbnailConverter
        Implements IMultiValueConverter

        ''' <summary>
        ''' Shared, so the supported extension list is fetched once for all converter instances.
        ''' </summary>
        Private Shared ReadOnly PictureExtensions As String() = ImageLoader.GetSupportedExtensions()
        ''' <summary>
        ''' Matched against a lowercased extension, so entries here must be lowercase.
        ''' </summary>
        Private ReadOnly IconExtensions As String() = {".ico"}

        Public Function Convert(values() As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IMultiValueConverter.Convert
            Dim entry = CType(values(0), AbstractEntry)
            Dim isThumbnail = DirectCast(values(1), Boolean)

            Dim imageSize = 0
            If isThumbnail Then
                imageSize = 256
            Else
                imageSize = 48
            End If

            Dim imageSource As ImageSource = Nothing

            ' The extension is lowercased, so "PHOTO.JPG" matches as ".jpg" when the supported
            ' list holds lowercase values.
            If PictureExtensions.Contains(IO.Path.GetExtension(entry.FileName).ToLower()) Then

                Try
                    'ZIPファイルエントリーの画像を取得してから縮小する
                    Using img = ImageLoader.LoadBitmap(entry)
                        'アイコンサイズより大きい場合はリサイズする
                        If img.Width > imageSize OrElse img.Height > imageSize Then

                            Dim newHeight As Integer = 0
                            Dim newWidth As Integer = 0
                            Dim newRawHeight As Double = 0
                            Dim newRawWidth As Double = 0

                            ' The target size is multiplied by the display scaling factor, so
                            ' high-DPI screens get more pixels for the same logical size.
                            Dim scale As Single = NativeMethods.GetScalingFactor()

                            'リサイズ後の大きさを計算
                            If img.Height >= img.Width Then
                                newRawHeight = img.Width / img.Height
                                newHeight = CType(Math.Floor(imageSize * scale), Integer)
                                newWidth = CType(Math.Floor(imageSize * newRawHeight * scale), Integer)
                            Else
                                newRawWidth = img.Height / img.Width
                                newHeight = CType(Math.Floor(imageSize * newRawWidth * scale), Integer)
                                newWidth = CType(Math.Floor(imageSize * scale), Integer)
                            End If

                            'サムネイルの取得(リサイズ)
                            Using thumb = CType(img.GetThumbnailImage(newWidth, newHeight, Nothing, IntPtr.Zero), Bitmap)
                                imageSource = NativeMethods.GetImageSource(thumb)
                            End Using
                        Else
                            'リサイズ不要
                            Using clone = New Bitmap(img)
                                imageSource = NativeMethods.GetImageSource(clone)
                            End Using
                        End If
                    End Using
                Catch ce As RalroRixUtil.Model.ExceptionModel.NonFatalErrorException
                    '対象のエントリーからの画像取得に失敗した場合はデフォルトのアイコンを取得する
                    imageSource = GetDefaultIcon(entry, imageSize)
                Catch ae As ArgumentException
                    imageSource = GetDefaultIcon(entry, imageSize)
                End Try
            ElseIf IconExtensions.Contains(IO.Path.GetExtension(entry.FileName).ToLower()) Then
                '.ico(アイコンファイル)の場合
                Try
                    Using s = entry.GetStream()
                        ' The Icon constructor picks the image in the file closest to the
                        ' requested size. Both the icon and its bitmap are disposed after
                        ' conversion.
                        Using ico = New Icon(s, imageSize, imageSize), icoBitmap = ico.ToBitmap()
                            imageSource = NativeMethods.GetImageSource(icoBitmap)
                        End Using
                    End Using
                Catch ae As ArgumentException
                    imageSource = GetDefaultIcon(entry, imageSize)
                End Try
            Else
                '上記以外の時
                imageSource = GetDefaultIcon(entry, imageSize)
            End If

            Return imageSource

        End Function

        Public Function ConvertBack(value As Object, targetType() As Type, parameter As Object, culture As CultureInfo) As Object() Implements IMultiValueConverter.ConvertBack
            Throw New NotImplementedException
        End Function

        Private Shared Function GetDefaultIcon(aEntry As AbstractEntry, aImageSize As Integer) As ImageSource
            Dim iconSize = NativeMethods.SHIL_ICONSIZE.SHIL_EXTRALARGE
            ' Both comparisons are the same, so the jumbo shell icon is used only for sizes above
            ' 48, which here means thumbnail mode (256).
            If aImageSize > 48 OrElse aImageSize > 48 Then
                iconSize = NativeMethods.SHIL_ICONSIZE.SHIL_JUMBO
            End If

            ' The shell icon is chosen from the entry's file name alone, so the entry's content is
            ' never read on this path.
            Using shellIcon = NativeMethods.GetIcon2(aEntry.FileName, iconSize), shellBitmap = shellIcon.ToBitmap
                Return NativeMethods.GetImageSource(shellBitmap)
            End Using
        End Function

    End Class
End Namespace
