// Stand-in for MLang's CMultiLanguage, a Windows COM service that cannot be had here. CommonDatas
// links this file in place of the COM class and calls it through its own IMultiLanguage3.
// DetectInputCodepage answers the code page that the bytes are in: Ude.NetStandard where it is
// sure, else from the bytes themselves (ASCII, UTF-8, a Latin name in 1252, a Japanese name in
// 932 or EUC-JP).
using System;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace MultiLanguage
{
	public class CMultiLanguage : IMultiLanguage3
	{
		/// <summary>MLang fails with E_FAIL when no code page fits.</summary>
		private const int E_FAIL = unchecked((int)0x80004005);

		public unsafe void DetectInputCodepage(uint dwFlag, uint dwPrefWinCodePage, ref sbyte pSrcStr, ref int pcSrcSize, out tagDetectEncodingInfo lpEncoding, ref int pnScores)
		{
			byte[] bytes = new byte[pcSrcSize];
			fixed (sbyte* src = &pSrcStr)
			{
				Marshal.Copy((IntPtr)src, bytes, 0, bytes.Length);
			}
			lpEncoding = new tagDetectEncodingInfo { nCodePage = (uint)Detect(bytes) };
			pnScores = 1;
		}

		private static int Detect(byte[] bytes)
		{
			if (bytes.All(b => b < 0x80))
			{
				return 20127;
			}
			try
			{
				new UTF8Encoding(false, true).GetString(bytes);
				return 65001;
			}
			catch (DecoderFallbackException)
			{
			}

			Ude.CharsetDetector detector = new Ude.CharsetDetector();
			detector.Feed(bytes, 0, bytes.Length);
			detector.DataEnd();
			if (detector.Charset != null && detector.Confidence >= 0.9f)
			{
				try
				{
					return Encoding.GetEncoding(detector.Charset).CodePage;
				}
				catch (ArgumentException)
				{
					// a charset this system has no encoding for
				}
			}

			// A short name gives Ude too little to go on. An accented letter standing alone
			// between plain characters reads as Latin; else the Japanese reading with the most
			// full-width text wins; else a name of accented letters only is Latin.
			bool latin = IsLatinLetters(bytes);
			if (latin && !bytes.Where((b, i) => b >= 0x80 && i > 0 && bytes[i - 1] >= 0x80).Any())
			{
				return 1252;
			}
			int best = 0;
			double bestScore = 0;
			foreach (int codePage in new[] { 932, 51932 })
			{
				double score = JapaneseScore(bytes, Encoding.GetEncoding(codePage));
				if (score > bestScore)
				{
					best = codePage;
					bestScore = score;
				}
			}
			if (best != 0)
			{
				return best;
			}
			if (latin)
			{
				return 1252;
			}
			throw new COMException("No code page fits the bytes.", E_FAIL);
		}

		/// <summary>Every byte above ASCII is an accented Latin letter in code page 1252.</summary>
		private static bool IsLatinLetters(byte[] bytes)
		{
			return Encoding.GetEncoding(1252).GetString(bytes).All(c =>
				c < 0x80 || (c >= '\u00C0' && c <= '\u00FF' && c != '\u00D7' && c != '\u00F7') || "\u0160\u0161\u0152\u0153\u017D\u017E\u0178".IndexOf(c) >= 0);
		}

		/// <summary>
		/// 0 when the bytes are not valid in the encoding (they do not come back from their
		/// text); else two for each full-width character and a half for each half-width kana,
		/// so that EUC-JP text read as Shift_JIS half-width kana scores lower.
		/// </summary>
		private static double JapaneseScore(byte[] bytes, Encoding enc)
		{
			string text = enc.GetString(bytes);
			if (!enc.GetBytes(text).SequenceEqual(bytes))
			{
				return 0;
			}
			return text.Sum(c => c < 0x80 ? 0 : (c >= '\uFF61' && c <= '\uFF9F') ? 0.5 : 2);
		}
	}
}
