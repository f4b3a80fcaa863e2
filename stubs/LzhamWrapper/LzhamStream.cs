// Plain stand-in for LzhamWrapper (a wrapper of the native LZHAM codec), which no registry serves;
// no served package codes LZHAM. Only the members that LzhamCompressor in 003_RalroRixUtil calls.
// It does NOT compress: creating an LzhamStream throws NotSupportedException naming the missing
// native library, so a tar.lzham / lzham run ends in the program's own compress error report.
using System;
using System.IO;

namespace LzhamWrapper.Enums
{
    public enum CompressionLevel
    {
        Uber
    }

    public enum TableUpdateRate
    {
        Normal
    }
}

namespace LzhamWrapper
{
    public class CompressionParameters
    {
        public int HelperThreads { get; set; }
        public uint DictionarySize { get; set; }
        public Enums.CompressionLevel Level { get; set; }
        public Enums.TableUpdateRate UpdateRate { get; set; }
    }

    /// <summary>Refuses to be created (see the top of this file).</summary>
    public class LzhamStream : Stream
    {
        public LzhamStream(Stream stream, CompressionParameters parameters, bool leaveOpen)
        {
            throw new NotSupportedException("LZHAM needs the native LZHAM codec library, which this build does not hold.");
        }

        public override bool CanRead => false;
        public override bool CanSeek => false;
        public override bool CanWrite => false;
        public override long Length => throw new NotSupportedException();
        public override long Position { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public override void Flush() => throw new NotSupportedException();
        public override void Write(byte[] buffer, int offset, int count) => throw new NotSupportedException();
        public override int Read(byte[] buffer, int offset, int count) => throw new NotSupportedException();
        public override long Seek(long offset, SeekOrigin origin) => throw new NotSupportedException();
        public override void SetLength(long value) => throw new NotSupportedException();
    }
}
