' Builds a thumbnail image source for an archive entry from two bound values: the entry and a flag
' choosing a 256 or 48 pixel size box. Image extensions are decoded through ImageLoader and scaled
' down if too large. The icon extension is read as an icon at the box size. Anything else, or an
' image or icon that throws a caught exception, falls back to the shell icon for the file name
' from loadIcon. Each intermediate bitmap is disposed once GetImageSource has converted it.
Imports System.Globalization
Imports System.Drawing
Imports System.IO
Imports System.Windows.Data
Imports RalroRixUtil.Archiver.Extract.Entries
Imports RalroRixUtil.Model.ExceptionModel

Namespace App.Presentation
Public NotInheritable Class ThumbnailMultiConverter
	Implements IMultiValueConverter


	''' <summary>
	''' Matched against Path.GetExtension output after ToLower, so each entry must be in that exact
	''' lowercase form.
	''' </summary>
	Private ReadOnly allowExtension As String() = {ResourceKeys.GetString(780153488), ResourceKeys.GetString(780153477), ResourceKeys.GetString(780153486), ResourceKeys.GetString(780153587), ResourceKeys.GetString(780153572)}

	Private ReadOnly allowIconExtension As String() = {ResourceKeys.GetString(780153576)}

	Public Function Convert(values() As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IMultiValueConverter.Convert

		' values(0) is taken as the entry and values(1) as a boxed Boolean. DirectCast throws if
		' the second value is anything else.
		Dim entry As AbstractEntry = values(0)
		Dim showAsLarge As Boolean = DirectCast(values(1), Boolean)

		Dim imageBorder As Integer = 0
		If showAsLarge Then
			imageBorder = 256
		Else
			imageBorder = 48
		End If

		Dim img As System.Windows.Media.ImageSource = Nothing
		If allowExtension.Contains(Path.GetExtension(entry.FileName).ToLower) Then
			Try
				Using baseImg As Image = ImageLoader.LoadBitmap(entry)
					' This size test ignores the scaling factor. An image no larger than
					' imageBorder is copied at its own pixel size, while a larger one is resized
					' with the scale applied.
					If baseImg.Width > imageBorder OrElse baseImg.Height > imageBorder Then

						'リサイズした際の幅と高さを計算

						Dim height As Integer = 0
						Dim width As Integer = 0
						' The longer side becomes imageBorder times scale, and the shorter side
						' keeps the aspect ratio. Example: a 200 by 100 image with imageBorder 48
						' and scale 1.5 takes the Else branch with ratio 0.5, giving width 72 and
						' height 36.
						Dim scale As Single = RalroRixUtil.Util.NativeMethods.GetScalingFactor()

						' Square images take this branch with ratio 1, so both sides come out
						' equal.
						If baseImg.Height >= baseImg.Width Then
							Dim ratio As Double = CType(baseImg.Width, Double) / CType(baseImg.Height, Double)

							height = CInt(Math.Floor(imageBorder * scale))
							width = CInt(Math.Floor(imageBorder * ratio * scale))

						Else
							Dim ratio As Double = CType(baseImg.Height, Double) / CType(baseImg.Width, Double)

							height = CInt(Math.Floor(imageBorder * ratio * scale))
							width = CInt(Math.Floor(imageBorder * scale))
						End If
						Using ent As Bitmap = CType(baseImg.GetThumbnailImage(width, height, Nothing, IntPtr.Zero), Bitmap)
							img = RalroRixUtil.Util.NativeMethods.GetImageSource(ent)
						End Using
					Else
						Using ent As Bitmap = New Bitmap(baseImg)
							img = RalroRixUtil.Util.NativeMethods.GetImageSource(ent)
						End Using
					End If
				End Using
			Catch ex As NonFatalErrorException
				'利用できないサイズ・フォーマットの場合にはアイコンだけを表示する
				img = loadIcon(entry, imageBorder)
			Catch ex As ArgumentException
				'利用できないフォーマットの場合にはアイコンだけを表示する
				img = loadIcon(entry, imageBorder)
			End Try
		ElseIf allowIconExtension.Contains(Path.GetExtension(entry.FileName).ToLower) Then
			'アイコン
			Try
				Using iconStream As Stream = entry.GetStream
					' The Icon constructor picks the image in the stream closest to imageBorder
					' square. Only ArgumentException is caught here, so other failures propagate
					' to the binding.
					Using ico As New Drawing.Icon(iconStream, imageBorder, imageBorder), icoBitmap As Bitmap = ico.ToBitmap()
						img = RalroRixUtil.Util.NativeMethods.GetImageSource(icoBitmap)
					End Using
				End Using
			Catch ex As ArgumentException
				img = loadIcon(entry, imageBorder)
			End Try


		Else
			'アイコンだけを表示する
			img = loadIcon(entry, imageBorder)
		End If

		Return img
	End Function

	Private Shared Function loadIcon(e As AbstractEntry, size As Integer) As System.Windows.Media.ImageSource
		Dim iconType As RalroRixUtil.Util.NativeMethods.SHIL_ICONSIZE = RalroRixUtil.Util.NativeMethods.SHIL_ICONSIZE.SHIL_EXTRALARGE
		' Sizes above 48, which here means the 256 large mode, select the jumbo shell image list.
		' A size of 48 keeps the extra-large list.
		If size > 48 OrElse size > 48 Then
			iconType = RalroRixUtil.Util.NativeMethods.SHIL_ICONSIZE.SHIL_JUMBO
		End If
		Using shellIcon As Icon = RalroRixUtil.Util.NativeMethods.GetIcon2(e.FileName, iconType), shellBitmap As Bitmap = shellIcon.ToBitmap
			Return RalroRixUtil.Util.NativeMethods.GetImageSource(shellBitmap)
		End Using
	End Function

	Public Function ConvertBack(value As Object, targetTypes() As Type, parameter As Object, culture As CultureInfo) As Object() Implements IMultiValueConverter.ConvertBack

		Throw New NotImplementedException
	End Function
End Class
End Namespace
