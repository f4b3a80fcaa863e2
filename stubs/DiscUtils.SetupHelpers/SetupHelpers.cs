// Stand-in for the SetupHelper classes of the DiscUtils.Transports, DiscUtils.Containers and
// DiscUtils.FileSystems packages, which no registry serves. Only the calls that
// VirtualDiskArchive in 003_RalroRixUtil makes. Each registers with DiscUtils.Core the served
// assemblies of its kind: the VHD container, and the FAT, NTFS and ISO 9660 file systems. VHDX,
// VDI and VMDK containers and the network transports are not served, so those disks stay refused
// (VirtualDisk.OpenDisk does not know them); local files need no transport beyond DiscUtils.Core.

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
            Setup.SetupHelper.RegisterAssembly(typeof(Vhd.Disk).Assembly);
        }
    }
}

namespace DiscUtils.FileSystems
{
    public static class SetupHelper
    {
        public static void SetupFileSystems()
        {
            Setup.SetupHelper.RegisterAssembly(typeof(Fat.FatFileSystem).Assembly);
            Setup.SetupHelper.RegisterAssembly(typeof(Ntfs.NtfsFileSystem).Assembly);
            Setup.SetupHelper.RegisterAssembly(typeof(Iso9660.CDReader).Assembly);
        }
    }
}
