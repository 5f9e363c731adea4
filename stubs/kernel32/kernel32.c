/* Stand-in for kernel32.dll GetVolumeInformation (Windows), mapped by <dllmap> in zalmeRo's app.config.
   It gives the serial of the file system that holds the path (the root's when the path is not one):
   the file-system id of statvfs folded to 32 bits, with the top bit set so that zalmeRo's machine
   code (the last 8 digits of serial + 200) always has 8 digits. */
#include <string.h>
#include <sys/statvfs.h>

int GetVolumeInformation(const char *path, char *volName, unsigned int volNameSize, unsigned int *serial,
                         unsigned int *maxLength, unsigned int *flags, char *fsName, unsigned int fsNameSize)
{
    struct statvfs st;
    if (path == NULL || statvfs(path, &st) != 0)
        if (statvfs("/", &st) != 0)
            return 0;
    unsigned long long id = st.f_fsid;
    *serial = (unsigned int)(id ^ (id >> 32)) | 0x80000000u;
    if (maxLength) *maxLength = (unsigned int)st.f_namemax;
    if (flags) *flags = 0;
    if (volName && volNameSize) volName[0] = 0;
    if (fsName && fsNameSize) fsName[0] = 0;
    return 1;
}
