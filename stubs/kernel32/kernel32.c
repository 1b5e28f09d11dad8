/* Stands in for kernel32's GetVolumeInformationA for EasyNet under Mono
   (Instalador.HDserial): EasyNet.dll.config maps "kernel32" to this library.
   Gives the serial number of the volume holding the root folder: the
   filesystem id of the path ("C:\" is the root "/"). */
#include <string.h>
#include <sys/stat.h>
#include <sys/statvfs.h>

int GetVolumeInformationA(const char *root, char *volumeName, int volumeNameSize,
                          int *serial, int *maxComponentLength, int *flags,
                          char *fsName, int fsNameSize)
{
    char path[4096] = "/";
    struct statvfs vfs;
    struct stat st;
    char *p;

    if (root && root[0] && root[1] == ':') root += 2;
    if (root && root[0]) strncpy(path, root, sizeof path - 1);
    for (p = path; *p; p++) if (*p == '\\') *p = '/';
    if (statvfs(path, &vfs) != 0 || stat(path, &st) != 0) return 0;
    *serial = (int)(vfs.f_fsid ? vfs.f_fsid : st.st_dev);
    return 1;
}
