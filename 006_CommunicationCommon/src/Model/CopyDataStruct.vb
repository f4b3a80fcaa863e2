' Sequential layout lets this structure marshal to and from native memory in declared field order.
Imports System.Runtime.InteropServices

Namespace Model
<StructLayout(LayoutKind.Sequential)>
Public Structure COPYDATASTRUCT
    Public dwData As IntPtr
    Public cdData As Integer
    Public lpData As IntPtr
End Structure
End Namespace
