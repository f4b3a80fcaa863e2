' Returns True only when the Install value under the 32-bit VC 14.0 x86 runtime key equals 1. A
' missing key or value yields False, and the subkey is closed in Finally.
Namespace Util
    Public Class RegistryCheckUtil
		Public Shared Function IsInstalledVc2015X86Runtime() As Boolean
			Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
				Dim subkey As Microsoft.Win32.RegistryKey = key.OpenSubKey("SOFTWARE\WOW6432Node\Microsoft\VisualStudio\14.0\VC\Runtimes\x86")
				Try
					If subkey IsNot Nothing Then
						' DirectCast expects a boxed Integer, as a DWORD value is; a value of
						' another registry type throws here.
						Dim InstallKey = DirectCast(subkey.GetValue("Install", Nothing), Integer?)
						If InstallKey.HasValue Then
							Return InstallKey = 1
						End If
						Return False
					End If
					Return False
				Finally
					If subkey IsNot Nothing Then
						subkey.Close()
					End If
				End Try
			End Using
		End Function
	End Class

End Namespace
