// Stand-in for the ZstdNet stream API (CompressStream, DecompressStream, ZstdLevel) that
// 003_RalroRixUtil calls; no served ZstdNet has these members. Only the called members. The
// Zstandard format is written and read by the served package ZstdSharp.Port.
using System.IO;
using ZstdSharp;

namespace ZstdNet
{
    /// <summary>Zstandard compression levels; each value is the level number (0 means zstd's default).</summary>
    public enum ZstdLevel
    {
        Level0, Level1, Level2, Level3, Level4, Level5, Level6, Level7, Level8, Level9, Level10, Level11,
        Level12, Level13, Level14, Level15, Level16, Level17, Level18, Level19, Level20, Level21, Level22
    }

    public class CompressStream
    {
        /// <summary>Writes the whole of source as one Zstandard frame to destination, which stays open.</summary>
        public void Compress(Stream source, Stream destination, ZstdLevel level)
        {
            using (var zstd = new CompressionStream(destination, (int)level, 0, true))
            {
                source.CopyTo(zstd);
            }
        }
    }

    public class DecompressStream
    {
        /// <summary>
        /// Decompresses source to its end into destination; both stay open. With testOnly the data
        /// is decoded and checked but not written. Damaged or truncated data throws.
        /// </summary>
        public void Decompress(Stream source, Stream destination, bool testOnly)
        {
            using (var zstd = new DecompressionStream(source, 0, true, true))
            {
                zstd.CopyTo(testOnly ? Stream.Null : destination);
            }
        }
    }
}
