/* Stand-in for the volume serial of kernel32's GetVolumeInformationA, which this machine lacks.
   Built by the build as libkernel32.so beside DalnoLia.exe, where Mono looks for "kernel32".
   Whatever root it is asked about, it reports the serial of the root file system (statvfs's
   f_fsid). Non-zero on success, zero on failure, as kernel32 does. */
#include <sys/statvfs.h>

int GetVolumeInformationA(const char *rootPathName, char *volumeNameBuffer, int volumeNameSize,
                          unsigned int *volumeSerialNumber, unsigned int *maximumComponentLength,
                          unsigned int *fileSystemFlags, char *fileSystemNameBuffer,
                          int fileSystemNameSize)
{
    struct statvfs vfs;

    if (statvfs("/", &vfs) != 0)
        return 0;
    *volumeSerialNumber = (unsigned int) vfs.f_fsid;
    *maximumComponentLength = (unsigned int) vfs.f_namemax;
    *fileSystemFlags = 0;
    return 1;
}
