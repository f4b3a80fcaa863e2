/*
 * Sequential layout with 4-byte packing lets the detector fill this record through an out
 * parameter; DetectEncoding reads only nCodePage.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace MultiLanguage
{
	[StructLayout(LayoutKind.Sequential, Pack = 4), TypeIdentifier("275C23E0-3747-11D0-9FEA-00AA003F8646", "MultiLanguage.tagDetectEncodingInfo")]
	public struct tagDetectEncodingInfo
	{
		public uint nLangID;

		public uint nCodePage;

		public int nDocPercent;

		public int nConfidence;
	}
}
