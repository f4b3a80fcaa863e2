// Plain stand-in for DiscUtils.Wim, which no registry serves; no served package reads WIM images
// (their resources are XPRESS/LZX/LZMS coded). Only the members that WimArchive in
// 003_RalroRixUtil calls, typed on the served DiscUtils.Core. It reads nothing: opening a WIM file
// refuses with NotSupportedException, which WimArchive reports as an unrecognisable file (IsArchive)
// or passes on to its caller (constructor).
using System;
using System.IO;

namespace DiscUtils.Wim
{
    public class WimFile
    {
        private const string Refusal = "WIM images cannot be read here: no WIM reader is available.";

        public WimFile(Stream stream)
        {
            throw new NotSupportedException(Refusal);
        }

        public int ImageCount => throw new NotSupportedException(Refusal);

        public WimFileSystem GetImage(int index)
        {
            throw new NotSupportedException(Refusal);
        }
    }

    /// <summary>One image of a WIM file.</summary>
    public class WimFileSystem
    {
        private WimFileSystem()
        {
        }

        public DiscDirectoryInfo Root => throw new NotSupportedException();
    }
}
