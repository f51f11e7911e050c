/* Stand-in for the one kernel32 call the program makes, GetDiskFreeSpaceA. Mono looks for
   libkernel32.so beside BrabeRo.exe; this answers from the file system of the working folder. */
#include <sys/statvfs.h>

int GetDiskFreeSpaceA(const char *root, int *sectorsPerCluster, int *bytesPerSector,
                      int *freeClusters, int *totalClusters)
{
    struct statvfs fs;
    unsigned long long cluster, total, avail;
    (void)root;
    if (statvfs(".", &fs) != 0)
        return 0;
    *bytesPerSector = 512;
    cluster = fs.f_frsize < 512 ? 512 : fs.f_frsize;
    total = (unsigned long long)fs.f_blocks * fs.f_frsize;
    avail = (unsigned long long)fs.f_bavail * fs.f_frsize;
    while (total / cluster > 0x7fffffffULL)
        cluster *= 2;
    *sectorsPerCluster = (int)(cluster / 512);
    *totalClusters = (int)(total / cluster);
    *freeClusters = (int)(avail / cluster);
    return 1;
}
