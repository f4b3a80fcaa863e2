' Reflection helpers that read or write instance members by name, including non-public ones,
' invoke methods, copy same-named properties between objects and find subclasses across loaded
' assemblies. ReadValue and ConvertBytesToInteger both route bytes through CopyToUnmanaged and
' free that unmanaged buffer in a Finally block, so the allocation is released even when
' conversion throws.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Util
    Public Class ReflectionUtil
		Public Shared Function GetClasses(Of T)() As List(Of Type)
			Dim result As List(Of Type) = New List(Of Type)
			For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
				For Each type As Type In asm.GetTypes()
					' Only direct subclasses match, because BaseType is compared to T. A
					' grandchild of T is not returned, and types with no base type, such as
					' interfaces, are skipped.
					If type.BaseType IsNot Nothing AndAlso type.BaseType.Equals(GetType(T)) Then
						result.Add(type)
					End If
				Next
			Next
			Return result
		End Function

		Public Shared Function GetProperty(Of T)(obj As Object, name As String) As T
			Return CType(obj.[GetType]().GetProperty(name, BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic).GetValue(obj), T)
		End Function

		Public Shared Function GetProperty(obj As Object, name As String) As Object
			Return GetProperty(Of Object)(obj, name)
		End Function

		Public Shared Function GetField(Of T)(obj As Object, name As String) As T
			Return CType(obj.[GetType]().GetField(name, BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic).GetValue(obj), T)
		End Function

		Public Shared Function GetField(obj As Object, name As String) As Object
			Return GetField(Of Object)(obj, name)
		End Function

		Public Shared Function GetStaticField(Of ReturnT)(type As Type, name As String) As ReturnT
			Return CType(type.GetField(name, BindingFlags.[Static] Or BindingFlags.[Public] Or BindingFlags.NonPublic).GetValue(Nothing), ReturnT)
		End Function

		Public Shared Sub SetProperty(obj As Object, name As String, value As Object)
			obj.[GetType]().GetProperty(name, BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic).SetValue(obj, value)
		End Sub

		Public Shared Sub SetProperty(Of ObjT)(obj As Object, name As String, value As Object)
			' The lookup uses ObjT instead of the runtime type, which lets callers reach a private
			' property declared on a base class that the runtime type's lookup would not return.
			GetType(ObjT).GetProperty(name, BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic).SetValue(obj, value)
		End Sub

		Public Shared Sub ExecuteSub(obj As Object, name As String, values As Object())
			obj.[GetType]().GetMethod(name, BindingFlags.Instance Or BindingFlags.[Public] Or BindingFlags.NonPublic).Invoke(obj, values)
		End Sub

		Public Shared Function ReadValue(Of T)(stm As Stream) As T
			' The buffer size is the unmanaged size of T; for example, a structure holding two
			' Int32 fields gives 8 bytes.
			Dim data As Byte() = New Byte(Marshal.SizeOf(Of T)() - 1) {}
			Dim total As Integer = 0
			Do While total < data.Length
				Dim n As Integer = stm.Read(data, total, data.Length - total)
				' Read may return fewer bytes than requested, so the loop continues until the
				' buffer is full. At the end of the stream it stops, and any unread bytes stay
				' zero.
				If n <= 0 Then Exit Do
				total += n
			Loop
			Dim datap As IntPtr = CopyToUnmanaged(data)
			Try
				Return CType(Marshal.PtrToStructure(Of T)(datap), T)
			Finally
				Marshal.FreeHGlobal(datap)
			End Try
		End Function

		Private Shared Function CopyToUnmanaged(data As Byte()) As IntPtr
			Dim result As IntPtr = Marshal.AllocHGlobal(data.Length)
			Marshal.Copy(data, 0, result, data.Length)
			Return result
		End Function

		Public Shared Sub CopyProperty(source As Object, target As Object)
			Dim type As Type = source.[GetType]()
			Dim target_type As Type = target.[GetType]()
			For Each info As PropertyInfo In type.GetProperties()
				' The target is matched by name, and one that cannot be written is skipped. Its type
				' must accept the value.
				Dim target_info As PropertyInfo = target_type.GetProperty(info.Name)
				' The source property must be writable as well as readable, so get-only source
				' properties are never copied even when the target could accept them.
				If Not info.CanRead OrElse Not info.CanWrite OrElse target_info Is Nothing OrElse Not target_info.CanWrite Then
					Continue For
				End If
				Dim val = info.GetValue(source)
				target_info.SetValue(target, val)
			Next
		End Sub

		Public Shared Function ConvertBytesToInteger(bytes As Byte()) As Integer
			Dim bytesptr As IntPtr = CopyToUnmanaged(bytes)
			' The bound of 1 makes a two-element array, but only element 0 is filled and returned.
			Dim ints(1) As Integer
			Try
				' Four bytes are read in the machine's byte order, so bytes must hold at least
				' four elements. On a little-endian machine, {1,0,0,0} gives 1.
				Marshal.Copy(bytesptr, ints, 0, 1)
			Finally
				Marshal.FreeHGlobal(bytesptr)
			End Try
			Return ints(0)
		End Function
	End Class

End Namespace
