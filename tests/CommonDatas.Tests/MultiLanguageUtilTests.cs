/*
 * Checks that MultiLanguageUtil.GetString turns raw name bytes back into text: BOM-less UTF-16 in
 * both byte orders, Shift-JIS, and a slice of a buffer; each test calls Initialize first.
 */
using System.Text;
using CommonDatas.Util;
using Xunit;

namespace CommonDatas.Tests
{
    public class MultiLanguageUtilTests
    {
        [Fact]
        public void Utf16FileNameWithoutBomIsDecodedInEitherByteOrder()
        {
            MultiLanguageUtil.Initialize();
            // GetBytes writes no byte-order mark, so the byte order must be found from the bytes
            // alone.
            Assert.Equal("dir/readme.txt", MultiLanguageUtil.GetString(Encoding.Unicode.GetBytes("dir/readme.txt")));
            Assert.Equal("dir/readme.txt", MultiLanguageUtil.GetString(Encoding.BigEndianUnicode.GetBytes("dir/readme.txt")));
        }

        [Fact]
        public void ShortShiftJisNameIsDetectedThroughTheLanguageService()
        {
            MultiLanguageUtil.Initialize();
            // Code page 932 is Shift-JIS.
            Assert.Equal("日本語.txt", MultiLanguageUtil.GetString(Encoding.GetEncoding(932).GetBytes("日本語.txt")));
        }

        [Fact]
        public void WindowTakesBytesFromStartIndexUpToEndIndex()
        {
            MultiLanguageUtil.Initialize();
            byte[] header = { 0xFF, 0xFF, 0x61, 0x00, 0x62, 0x00, 0x63, 0x00, 0xFF };
            // The expected "ab" shows that the window runs from index 2 up to, but not including,
            // index 6, so it takes 0x61 0x00 0x62 0x00 and leaves out the 0x63 and 0xFF after it.
            Assert.Equal("ab", MultiLanguageUtil.GetString(header, 2, 6));
        }
    }
}
