' Base type for glass effects: each subclass applies blur to a native window handle.
Namespace Util.AeroGlass
Public MustInherit Class AbstractAeroGlass
    Public MustOverride Sub SetAeroGlass(hwnd As IntPtr)
End Class
End Namespace
