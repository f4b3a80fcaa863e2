// Stand-in for Snappy.NET's SnappyStream (namespace Snappy), which no registry serves: only the
// constructors that 003_RalroRixUtil calls. The Snappy framing format is written and read by the
// served package Snappier.
using System;
using System.IO;
using System.IO.Compression;

namespace Snappy
{
    /// <summary>A Snappy framed stream: compresses what is written, or decompresses what is read.</summary>
    public class SnappyStream : Stream
    {
        private readonly Snappier.SnappyStream _work;

        public SnappyStream(Stream stream, CompressionMode mode, bool leaveOpen = false)
        {
            _work = new Snappier.SnappyStream(stream, mode, leaveOpen);
        }

        public override bool CanRead => _work.CanRead;
        public override bool CanSeek => false;
        public override bool CanWrite => _work.CanWrite;
        public override long Length => throw new NotSupportedException();
        public override long Position { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public override void Flush() => _work.Flush();
        public override int Read(byte[] buffer, int offset, int count) => _work.Read(buffer, offset, count);
        public override void Write(byte[] buffer, int offset, int count) => _work.Write(buffer, offset, count);
        public override long Seek(long offset, SeekOrigin origin) => throw new NotSupportedException();
        public override void SetLength(long value) => throw new NotSupportedException();

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                _work.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
