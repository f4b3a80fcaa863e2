// Stand-in for the Hnx8.ReadJEnc library (not served by any registry): only the members that
// 005_CommonDatas calls. It does the real check for UTF-16 text that carries no byte order mark.
using System.Text;

namespace Hnx8.ReadJEnc
{
    /// <summary>A detected character code.</summary>
    public class CharCode
    {
        private readonly Encoding _encoding;

        internal CharCode(Encoding encoding)
        {
            _encoding = encoding;
        }

        public Encoding GetEncoding()
        {
            return _encoding;
        }
    }

    public static class ReadJEnc
    {
        /// <summary>
        /// UTF-16 without BOM: in text of mostly Latin, digits and punctuation every second byte is 0.
        /// Zero bytes at odd positions only means little endian, at even positions only big endian.
        /// Returns null for anything else (odd length, no zero bytes, zeros on both sides).
        /// </summary>
        public static CharCode SeemsUTF16N(byte[] bytes, int len)
        {
            if (bytes == null || len < 2 || len % 2 != 0 || len > bytes.Length)
            {
                return null;
            }

            int evenZeros = 0;
            int oddZeros = 0;
            for (int i = 0; i < len; i += 2)
            {
                if (bytes[i] == 0) evenZeros++;
                if (bytes[i + 1] == 0) oddZeros++;
            }

            int pairs = len / 2;
            if (oddZeros * 2 > pairs && evenZeros == 0)
            {
                return new CharCode(new UnicodeEncoding(false, false));
            }
            if (evenZeros * 2 > pairs && oddZeros == 0)
            {
                return new CharCode(new UnicodeEncoding(true, false));
            }
            return null;
        }
    }
}
