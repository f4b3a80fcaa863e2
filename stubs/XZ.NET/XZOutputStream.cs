// Stand-in for XZ.NET's XZOutputStream, which no registry serves; no served package writes .xz.
// Only the members that 003_RalroRixUtil calls. An own writer of the .xz container: stream header,
// one block with the LZMA2 filter, index and footer, with a CRC32 check of the data. The data is cut
// into 64 KiB LZMA2 chunks that each reset the dictionary; each is coded by the LZMA encoder of the
// served package SharpCompress, or stored when that does not make it smaller.
using System;
using System.IO;
using SharpCompress.Compressors.LZMA;

namespace XZ.NET
{
    /// <summary>Writes what it is given as one .xz stream to the inner stream, which stays open.</summary>
    public class XZOutputStream : Stream
    {
        private const int ChunkSize = 1 << 16;
        private const byte DictionarySizeCode = 8; // 2 << (8 / 2 + 11) = 64 KiB, as no chunk looks further back
        private const int BlockHeaderSize = 12;

        private static readonly uint[] CrcTable = CreateCrcTable();

        private readonly Stream _out;
        private readonly byte[] _chunk = new byte[ChunkSize];
        private int _chunkLength;
        private long _blockDataSize; // LZMA2 bytes written in the block so far; -1 before the block header
        private long _uncompressedSize;
        private uint _check;
        private bool _finished;

        /// <param name="threads">Taken as given; the chunks are coded on the calling thread.</param>
        public XZOutputStream(Stream stream, int threads)
        {
            _out = stream;
            _blockDataSize = -1;
            WriteWithCrc(new byte[] { 0xFD, 0x37, 0x7A, 0x58, 0x5A, 0x00, 0x00, 0x01 }, 6); // magic, flags: CRC32 check
        }

        public override void Write(byte[] buffer, int offset, int count)
        {
            _check = Crc32(_check, buffer, offset, count);
            _uncompressedSize += count;
            while (count > 0)
            {
                int taken = Math.Min(count, ChunkSize - _chunkLength);
                Buffer.BlockCopy(buffer, offset, _chunk, _chunkLength, taken);
                _chunkLength += taken;
                offset += taken;
                count -= taken;
                if (_chunkLength == ChunkSize)
                {
                    WriteChunk();
                }
            }
        }

        private void WriteChunk()
        {
            if (_blockDataSize < 0)
            {
                WriteWithCrc(new byte[] { BlockHeaderSize / 4 - 1, 0x00, 0x21, 0x01, DictionarySizeCode, 0, 0, 0 }, 0);
                _blockDataSize = 0;
            }
            var packed = new MemoryStream();
            byte props;
            using (var lzma = new LzmaStream(new LzmaEncoderProperties(false, ChunkSize), false, packed))
            {
                props = lzma.Properties[0];
                lzma.Write(_chunk, 0, _chunkLength);
            }
            int u = _chunkLength - 1;
            if (packed.Length < _chunkLength)
            {
                int c = (int)packed.Length - 1;
                // LZMA chunk resetting dictionary, state and properties
                WriteRaw(new byte[] { (byte)(0xE0 | (u >> 16)), (byte)(u >> 8), (byte)u, (byte)(c >> 8), (byte)c, props });
                WriteRaw(packed.GetBuffer(), (int)packed.Length);
            }
            else
            {
                // stored chunk resetting the dictionary
                WriteRaw(new byte[] { 0x01, (byte)(u >> 8), (byte)u });
                WriteRaw(_chunk, _chunkLength);
            }
            _chunkLength = 0;
        }

        private void Finish()
        {
            if (_chunkLength > 0)
            {
                WriteChunk();
            }
            var index = new MemoryStream();
            index.WriteByte(0x00);
            if (_blockDataSize < 0)
            {
                index.WriteByte(0); // no block: the data was empty
            }
            else
            {
                WriteRaw(new byte[] { 0x00 }); // end of the LZMA2 data
                _out.Write(new byte[3], 0, (int)(-_blockDataSize & 3));
                _out.Write(BitConverter.GetBytes(_check), 0, 4);
                index.WriteByte(1);
                WriteVarInt(index, BlockHeaderSize + _blockDataSize + 4);
                WriteVarInt(index, _uncompressedSize);
            }
            index.Write(new byte[3], 0, (int)(-index.Length & 3));
            WriteWithCrc(index.ToArray(), 0);
            uint backwardSize = (uint)((index.Length + 4) / 4 - 1);
            var footer = new byte[8];
            Buffer.BlockCopy(BitConverter.GetBytes(backwardSize), 0, footer, 0, 4);
            footer[5] = 0x01;
            _out.Write(BitConverter.GetBytes(Crc32(0, footer, 0, 6)), 0, 4);
            footer[6] = 0x59; // "YZ"
            footer[7] = 0x5A;
            _out.Write(footer, 0, 8);
            _out.Flush();
        }

        private void WriteRaw(byte[] data, int count = -1)
        {
            if (count < 0)
            {
                count = data.Length;
            }
            _out.Write(data, 0, count);
            _blockDataSize += count;
        }

        /// <summary>Writes data, then the CRC32 of data from crcStart on.</summary>
        private void WriteWithCrc(byte[] data, int crcStart)
        {
            _out.Write(data, 0, data.Length);
            _out.Write(BitConverter.GetBytes(Crc32(0, data, crcStart, data.Length - crcStart)), 0, 4);
        }

        private static void WriteVarInt(Stream stream, long value)
        {
            while (value >= 0x80)
            {
                stream.WriteByte((byte)(value | 0x80));
                value >>= 7;
            }
            stream.WriteByte((byte)value);
        }

        private static uint Crc32(uint crc, byte[] data, int offset, int count)
        {
            crc = ~crc;
            for (int i = offset; i < offset + count; i++)
            {
                crc = CrcTable[(crc ^ data[i]) & 0xFF] ^ (crc >> 8);
            }
            return ~crc;
        }

        private static uint[] CreateCrcTable()
        {
            var table = new uint[256];
            for (uint n = 0; n < 256; n++)
            {
                uint c = n;
                for (int k = 0; k < 8; k++)
                {
                    c = (c & 1) != 0 ? 0xEDB88320 ^ (c >> 1) : c >> 1;
                }
                table[n] = c;
            }
            return table;
        }

        public override bool CanRead => false;
        public override bool CanSeek => false;
        public override bool CanWrite => !_finished;
        public override long Length => throw new NotSupportedException();
        public override long Position { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public override void Flush() => _out.Flush();
        public override int Read(byte[] buffer, int offset, int count) => throw new NotSupportedException();
        public override long Seek(long offset, SeekOrigin origin) => throw new NotSupportedException();
        public override void SetLength(long value) => throw new NotSupportedException();

        protected override void Dispose(bool disposing)
        {
            if (disposing && !_finished)
            {
                _finished = true;
                Finish();
            }
            base.Dispose(disposing);
        }
    }
}
