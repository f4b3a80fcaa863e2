using System.Runtime.InteropServices;

namespace MultiLanguage
{
	/// <summary>
	/// MLang's language service coclass (CLSID_CMultiLanguage); creating it asks COM for the object.
	/// </summary>
	[ComImport, Guid("275C23E1-3747-11D0-9FEA-00AA003F8646"), ClassInterface(ClassInterfaceType.None)]
	public class CMultiLanguage
	{
	}
}
