// Stand-in for XZ.NET's XZInputStream, which no registry serves: only the constructor that
// 003_RalroRixUtil calls. Decoding is done by the served package SharpCompress (XZStream). The
// inner stream stays open when this one is disposed: XzArchiver reads its archive stream again.
using System;
using System.IO;
using SharpCompress.Compressors.Xz;

namespace XZ.NET
{
    /// <summary>Reads the decompressed data of an .xz stream.</summary>
    public class XZInputStream : Stream
    {
        private readonly XZStream _work;

        public XZInputStream(Stream stream)
        {
            _work = new XZStream(stream);
        }

        public override bool CanRead => true;
        public override bool CanSeek => false;
        public override bool CanWrite => false;
        public override long Length => throw new NotSupportedException();
        public override long Position { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public override void Flush() { }
        public override int Read(byte[] buffer, int offset, int count) => _work.Read(buffer, offset, count);
        public override void Write(byte[] buffer, int offset, int count) => throw new NotSupportedException();
        public override long Seek(long offset, SeekOrigin origin) => throw new NotSupportedException();
        public override void SetLength(long value) => throw new NotSupportedException();
    }
}
