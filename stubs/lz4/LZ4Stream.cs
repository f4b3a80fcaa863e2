// Stand-in for the lz4 stream library (namespace lz4), which no registry serves: only the members
// that 003_RalroRixUtil calls. The LZ4 frame format is written and read by the served package
// K4os.Compression.LZ4.Streams.
using System;
using System.IO;
using K4os.Compression.LZ4;
using Frame = K4os.Compression.LZ4.Streams.LZ4Stream;

namespace lz4
{
    /// <summary>How the caller uses the stream: it reads from it, or it writes to it.</summary>
    public enum LZ4StreamMode
    {
        Read,
        Write
    }

    /// <summary>
    /// An LZ4 frame compressor or decompressor over an inner stream.
    /// CreateCompressor with Write: what the caller writes goes compressed to the inner stream.
    /// CreateCompressor with Read: the caller reads the compressed form of the inner stream.
    /// CreateDecompressor with Read: the caller reads the decompressed form of the inner stream.
    /// </summary>
    public class LZ4Stream : Stream
    {
        private readonly Stream _work;

        private LZ4Stream(Stream work)
        {
            _work = work;
        }

        /// <param name="leaveOpen">True by default: Lz4Compressor appends one frame per file to a
        /// destination that it closes itself.</param>
        public static LZ4Stream CreateCompressor(Stream stream, LZ4StreamMode mode, bool leaveOpen = true)
        {
            if (mode == LZ4StreamMode.Write)
            {
                return new LZ4Stream(Frame.Encode(stream, LZ4Level.L00_FAST, 0, leaveOpen));
            }
            return new LZ4Stream(new ReadingCompressor(stream, leaveOpen));
        }

        public static LZ4Stream CreateDecompressor(Stream stream, LZ4StreamMode mode, bool leaveOpen = true)
        {
            if (mode != LZ4StreamMode.Read)
            {
                throw new NotSupportedException("An LZ4 decompressor is only read from.");
            }
            return new LZ4Stream(Frame.Decode(stream, 0, leaveOpen));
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

        /// <summary>Reads the source in pieces, and hands out the frame that the encoder writes for them.</summary>
        private sealed class ReadingCompressor : Stream
        {
            private readonly Stream _source;
            private readonly bool _leaveOpen;
            private readonly MemoryStream _pending = new MemoryStream();
            private readonly Stream _encoder;
            private readonly byte[] _piece = new byte[81920];
            private int _pendingPos;
            private bool _ended;

            public ReadingCompressor(Stream source, bool leaveOpen)
            {
                _source = source;
                _leaveOpen = leaveOpen;
                _encoder = Frame.Encode(_pending, LZ4Level.L00_FAST, 0, true);
            }

            public override int Read(byte[] buffer, int offset, int count)
            {
                while (_pendingPos == _pending.Length && !_ended)
                {
                    _pending.SetLength(0);
                    _pendingPos = 0;
                    int n = _source.Read(_piece, 0, _piece.Length);
                    if (n == 0)
                    {
                        _encoder.Dispose(); // writes the rest and the frame's end mark
                        _ended = true;
                    }
                    else
                    {
                        _encoder.Write(_piece, 0, n);
                    }
                }
                int taken = Math.Min(count, (int)(_pending.Length - _pendingPos));
                Buffer.BlockCopy(_pending.GetBuffer(), _pendingPos, buffer, offset, taken);
                _pendingPos += taken;
                return taken;
            }

            public override bool CanRead => true;
            public override bool CanSeek => false;
            public override bool CanWrite => false;
            public override long Length => throw new NotSupportedException();
            public override long Position { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
            public override void Flush() { }
            public override void Write(byte[] buffer, int offset, int count) => throw new NotSupportedException();
            public override long Seek(long offset, SeekOrigin origin) => throw new NotSupportedException();
            public override void SetLength(long value) => throw new NotSupportedException();

            protected override void Dispose(bool disposing)
            {
                if (disposing && !_leaveOpen)
                {
                    _source.Dispose();
                }
                base.Dispose(disposing);
            }
        }
    }
}
