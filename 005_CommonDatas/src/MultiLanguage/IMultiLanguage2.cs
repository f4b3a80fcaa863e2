using System.Runtime.InteropServices;

namespace MultiLanguage
{
	/// <summary>
	/// MLang's IMultiLanguage2, the base of IMultiLanguage3; embedded by its GUID like IMultiLanguage3.
	/// </summary>
	[ComImport, TypeIdentifier, Guid("DCCFC164-2B38-11D2-B7EC-00C04F8F5D9A"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IMultiLanguage2
	{
	}
}
