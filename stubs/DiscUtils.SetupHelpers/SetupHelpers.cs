// Plain stand-in for the SetupHelper classes of the DiscUtils.Transports, DiscUtils.Containers
// and DiscUtils.FileSystems packages, which no registry serves. Only the calls that
// VirtualDiskArchive in 003_RalroRixUtil makes. The real helpers register the assemblies of the
// transports, disk containers (VHD, VHDX, VDI, VMDK) and file systems (NTFS, FAT...) with
// DiscUtils.Core; none of those assemblies is served for DiscUtils.Core 0.16.13, so these register
// nothing. VirtualDisk.OpenDisk then refuses .vhd/.vhdx/.vdi/.vmdk files (DiscUtils.Core throws
// FileNotFoundException "Unable to parse path"), and VirtualDiskArchive is not created for them.

namespace DiscUtils.Transports
{
    public static class SetupHelper
    {
        public static void SetupTransports()
        {
        }
    }
}

namespace DiscUtils.Containers
{
    public static class SetupHelper
    {
        public static void SetupContainers()
        {
        }
    }
}

namespace DiscUtils.FileSystems
{
    public static class SetupHelper
    {
        public static void SetupFileSystems()
        {
        }
    }
}
