// Plain stand-in for LzhamWrapper (a wrapper of the native LZHAM codec), which no registry serves;
// no served package codes LZHAM. Only the members that LzhamCompressor in 003_RalroRixUtil calls.
// It does NOT compress: LzhamStream writes the data through to the inner stream unchanged, so the
// tar.lzham / lzham jobs run and their output holds the program's header followed by the data as it
// is. The parameters are kept but change nothing.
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

    /// <summary>Writes what it is given to the inner stream unchanged (see the top of this file).</summary>
    public class LzhamStream : Stream
    {
        private readonly Stream _inner;
        private readonly bool _leaveOpen;

        public LzhamStream(Stream stream, CompressionParameters parameters, bool leaveOpen)
        {
            _inner = stream;
            _leaveOpen = leaveOpen;
        }

        public override bool CanRead => false;
        public override bool CanSeek => false;
        public override bool CanWrite => true;
        public override long Length => throw new NotSupportedException();
        public override long Position { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public override void Flush() => _inner.Flush();
        public override void Write(byte[] buffer, int offset, int count) => _inner.Write(buffer, offset, count);
        public override int Read(byte[] buffer, int offset, int count) => throw new NotSupportedException();
        public override long Seek(long offset, SeekOrigin origin) => throw new NotSupportedException();
        public override void SetLength(long value) => throw new NotSupportedException();

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                _inner.Flush();
                if (!_leaveOpen)
                {
                    _inner.Dispose();
                }
            }
            base.Dispose(disposing);
        }
    }
}
