/*
 * Declares the COM interface method for code-page detection; DetectEncoding passes the buffer's
 * first element by reference as its start, with length and result count going in and out.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace MultiLanguage
{
	[ComImport, TypeIdentifier, Guid("4E5868AB-B157-4623-9ACC-6A1D9CAEBE04"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IMultiLanguage3 : IMultiLanguage2
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void DetectInputCodepage([In] uint dwFlag, [In] uint dwPrefWinCodePage, [In] ref sbyte pSrcStr, [In] [Out] ref int pcSrcSize, out tagDetectEncodingInfo lpEncoding, [In] [Out] ref int pnScores);
	}
}
