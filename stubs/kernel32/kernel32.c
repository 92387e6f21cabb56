/* Stand-in for the one Windows kernel32.dll function MyGeconnect calls (Module1.cs, mdlGR):
 * GetVolumeInformationA. Built as libkernel32.so; MyGeconnect.dll.config maps kernel32.dll to it.
 * A drive root such as "C:\" names the volume mounted at "/", the only root here. The serial is
 * that filesystem's id (statvfs f_fsid, folded to 32 bits); a filesystem reporting id 0 gives the
 * first 8 hex digits of /etc/machine-id instead. The C# side passes its strings as VBByRefStr,
 * which arrive as ANSI char buffers. Returns nonzero on success, 0 when the volume can't be read. */
#include <stdio.h>
#include <string.h>
#include <sys/statvfs.h>

int GetVolumeInformationA(const char *root, char *volumeName, int volumeNameSize, unsigned int *serial,
                          unsigned int *maxComponentLength, unsigned int *fileSystemFlags,
                          char *fileSystemName, int fileSystemNameSize)
{
    struct statvfs st;
    unsigned long long fsid;
    const char *path = (root && root[0] && root[1] == ':') ? "/" : root;

    if (path == NULL || statvfs(path, &st) != 0)
        return 0;
    fsid = (unsigned long long)st.f_fsid;
    if (serial) {
        *serial = (unsigned int)(fsid ^ (fsid >> 32));
        if (*serial == 0) {
            FILE *f = fopen("/etc/machine-id", "r");
            if (f == NULL || fscanf(f, "%8x", serial) != 1)
                *serial = 0;
            if (f)
                fclose(f);
        }
    }
    if (maxComponentLength)
        *maxComponentLength = (unsigned int)st.f_namemax;
    if (fileSystemFlags)
        *fileSystemFlags = 0;
    if (volumeName && volumeNameSize > 0)
        volumeName[0] = '\0';
    if (fileSystemName && fileSystemNameSize > 0)
        fileSystemName[0] = '\0';
    return 1;
}
