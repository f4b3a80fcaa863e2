/*
 * Turns raw byte buffers into strings by choosing the encoding itself. GetString first asks
 * ReadJEnc whether the bytes look like UTF-16; if not, it asks the COM MultiLanguage detector for
 * a code page, under a lock shared through SingletonDatas. The bytes are then decoded only up to
 * the first NUL. Initialize must run before any input reaches the detector path.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using Hnx8.ReadJEnc;
using MultiLanguage;

namespace CommonDatas.Util
{
    public class MultiLanguageUtil
    {
      
        static object _locker ;

        public static void Initialize()
        {
            // Takes the lock from the single SingletonDatas instance, so every caller of the
            // detector shares one lock.
            _locker = SingletonDatas.GetInstance().MultiLanguageUtilLock;
        }


        /// <summary>
        /// Byte列から文字列を取得
        /// </summary>
        /// <param name="bytes">byte列</param>
        /// <param name="endIndex">取得終了位置(0スタート)</param>
        public static string GetString(byte[] bytes, int startIndex, int endIndex)
        {

            System.Collections.Generic.List<byte> enc_bytes = new System.Collections.Generic.List<byte>();

            // The loop bound is endIndex, so endIndex acts as an end position: startIndex 4,
            // endIndex 7 copies bytes 4, 5 and 6.
            for (int i = startIndex; i < endIndex; i++)
            {
                enc_bytes.Add(bytes[i]);
            }

            return GetString(enc_bytes.ToArray());
        }

        /// <summary>
        /// Byte列から文字列を取得
        /// </summary>
        public static string GetString(byte[] bytes)
        {
            string outstr = null;

            //UTFの場合(マルチ言語の検出ではUTF-16が正しく判定されないので)
            CharCode ccode = ReadJEnc.SeemsUTF16N(bytes, bytes.Length);
            // A non-null result means ReadJEnc recognised UTF-16; this path decodes the whole
            // array, with no NUL cut-off and no lock.
            if (ccode != null)
            {
                outstr = ccode.GetEncoding().GetString(bytes);
            }
            else //その他の（ShiftJIS,EUCJP等や海外エンコード）場合
            {
                // Only the detector path is serialized; if Initialize has not run, _locker is null
                // and lock throws ArgumentNullException.
                lock (_locker)
                {
                    //ファイルの文字コードを取得する
                    outstr = GetString(bytes, DetectEncoding(bytes));
                }
            }
            return outstr;
        }

        public static string GetString(byte[] bytes, Encoding enc)
        {
            StringBuilder sb = new StringBuilder();

            //この処理で何故かNull以降が取得できてしまうので
            //Nullが来たら処理を止める
            foreach (var item in enc.GetString(bytes).ToArray())
            {
                // Truncates at the first NUL: bytes decoding to "AB\0CD" give "AB", and a leading
                // NUL gives an empty string.
                if (item == '\0')
                {
                    break;
                }
                sb.Append(item);
            }

            return sb.ToString();
        }



        /// <summary>
        /// 文字コードを調べる
        /// </summary>
        private static Encoding DetectEncoding(byte[] bytes)
        {
            //文字コードを取得する
            sbyte[] sb = (sbyte[])(Array)bytes;

            int size = sb.Length;
            // max tells the detector that the result array holds one entry, so info has length 1
            // and only one candidate is read.
            int max = 1;
            tagDetectEncodingInfo[] info = new tagDetectEncodingInfo[max - 1 + 1];

            IMultiLanguage3 language = (IMultiLanguage3)new CMultiLanguage();
            try
            {
                // The first element is passed by reference as the buffer start; the byte-to-sbyte
                // cast reuses the same array without copying. An empty array throws on sb[0].
                language.DetectInputCodepage(0, 0, ref sb[0], ref size, out info[0], ref max);
            }
            finally
            {
                // Releases the COM object even when detection throws, so no reference is left
                // behind; the managed stand-in (stubs/MultiLanguage) holds none.
                if (Marshal.IsComObject(language))
                {
                    Marshal.FinalReleaseComObject(language);
                }
            }

            return Encoding.GetEncoding(Convert.ToInt32(info[0].nCodePage));
        }

        /// <summary>
        ///  文字列の文字コードを変換する
        /// </summary>
        public static string ConvertCharCode(string val, Encoding enc)
        {
            var unicodeBytes = Encoding.Unicode.GetBytes(val);
            // Round-trips through enc, so characters enc cannot represent come back as its
            // fallback replacement.
            var convertedBytes = Encoding.Convert(Encoding.Unicode, enc, unicodeBytes);
            return enc.GetString(convertedBytes);
        }
    }
}
