/*
 * Stand-in for Windows' kernel32.dll under Mono: Mono loads DllImport("kernel32") as
 * libkernel32.so. Only the functions BackupKingX and GalroRo actually call are here:
 *   CreateMailslotA      - a real per-name lock (flock on a file in /tmp), held for the
 *                          life of the process: the single-instance check in Main.
 *   GetVolumeInformationA - the volume serial of the file system holding the root path.
 *   GetDriveTypeA        - drive type of a root path (GalroRo's MTriStateFolder).
 * Declared in basBackupKingX.vb but never called, so left out: GetPrivateProfileStringA,
 * WritePrivateProfileStringA, GetCurrentProcess, TerminateProcess.
 */
#define _GNU_SOURCE
#include <errno.h>
#include <fcntl.h>
#include <stdint.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <sys/file.h>
#include <sys/stat.h>
#include <sys/statfs.h>
#include <sys/statvfs.h>
#include <unistd.h>

#define INVALID_HANDLE_VALUE (-1)

/* Opens (creating if needed) the lock file without following symlinks. An existing file is
 * opened without O_CREAT so that another user's file in sticky /tmp can still be locked
 * (fs.protected_regular refuses O_CREAT on it). flock needs no write access. */
static int open_lock_file(const char *path)
{
    for (int tries = 0; tries < 3; tries++) {
        int fd = open(path, O_RDONLY | O_NOFOLLOW | O_CLOEXEC);
        if (fd >= 0 || errno != ENOENT)
            return fd;
        fd = open(path, O_RDONLY | O_CREAT | O_EXCL | O_NOFOLLOW | O_CLOEXEC, 0666);
        if (fd >= 0 || errno != EEXIST)
            return fd;
        /* someone else created it between the two opens: try again */
    }
    return -1;
}

/* HANDLE CreateMailslotA(LPCSTR lpName, DWORD nMaxMessageSize, DWORD lReadTimeout,
 *                        LPSECURITY_ATTRIBUTES lpSecurityAttributes)
 * VB: (String, Integer, Integer, IntPtr) As Integer.
 * While a process (this one included) holds the name, a further call for it gets -1, as
 * Windows answers with INVALID_HANDLE_VALUE / ERROR_ALREADY_EXISTS. The descriptor is never
 * closed (the program never closes the handle either); the kernel drops the lock when the
 * process ends. It is close-on-exec, so programs started by ShellExecuteA do not keep it. */
int32_t CreateMailslotA(const char *lpName, int32_t nMaxMessageSize, int32_t lReadTimeout,
                        void *lpSecurityAttributes)
{
    (void)nMaxMessageSize; (void)lReadTimeout; (void)lpSecurityAttributes;
    if (lpName == NULL || *lpName == '\0')
        return INVALID_HANDLE_VALUE;

    /* "\\.\mailslot\Name": keep only what follows the prefix, case-insensitively like Windows */
    const char *name = lpName;
    static const char prefix[] = "\\\\.\\mailslot\\";
    if (strncasecmp(name, prefix, sizeof prefix - 1) == 0)
        name += sizeof prefix - 1;

    char path[300];
    int n = snprintf(path, sizeof path, "/tmp/mailslot-");
    for (const unsigned char *p = (const unsigned char *)name; *p && n < 280; p++) {
        unsigned char c = *p;
        int ok = (c >= 'a' && c <= 'z') || (c >= 'A' && c <= 'Z') || (c >= '0' && c <= '9') ||
                 c == '.' || c == '-' || c == '_';
        /* Windows mailslot names are case-insensitive */
        if (c >= 'A' && c <= 'Z')
            c = (unsigned char)(c - 'A' + 'a');
        path[n++] = ok ? (char)c : '_';
    }
    snprintf(path + n, sizeof path - n, ".lock");

    int fd = open_lock_file(path);
    if (fd < 0)
        return INVALID_HANDLE_VALUE;
    if (flock(fd, LOCK_EX | LOCK_NB) != 0) {
        int e = errno;
        close(fd);
        errno = e;
        return INVALID_HANDLE_VALUE;
    }
    return fd; /* >= 0 and never -1; in practice > 2 */
}

/* BOOL GetVolumeInformationA(LPCSTR lpRootPathName, LPSTR lpVolumeNameBuffer, DWORD nVolumeNameSize,
 *     LPDWORD lpVolumeSerialNumber, LPDWORD lpMaximumComponentLength, LPDWORD lpFileSystemFlags,
 *     LPSTR lpFileSystemNameBuffer, DWORD nFileSystemNameSize)
 * VB: (String, String, Integer, ByRef Long, Integer, Integer, String, Integer) As Integer.
 * The VB declaration passes the two DWORD out-pointers ByVal As Integer (always 0 = NULL in the
 * calls), so they are taken as plain ints and ignored. The serial is a DWORD on Windows: the
 * low 32 bits of the ByRef Long are written, the high 32 bits set to 0. */
int32_t GetVolumeInformationA(const char *lpRootPathName, char *lpVolumeNameBuffer,
                              int32_t nVolumeNameSize, int64_t *lpVolumeSerialNumber,
                              int32_t lpMaximumComponentLength, int32_t lpFileSystemFlags,
                              char *lpFileSystemNameBuffer, int32_t nFileSystemNameSize)
{
    (void)lpMaximumComponentLength; (void)lpFileSystemFlags;
    if (lpRootPathName == NULL || *lpRootPathName == '\0')
        return 0;

    struct stat st;
    struct statvfs vfs;
    if (stat(lpRootPathName, &st) != 0 || statvfs(lpRootPathName, &vfs) != 0)
        return 0; /* path cannot be read: failure, serial left as it was */

    uint64_t fsid = (uint64_t)vfs.f_fsid;
    uint32_t serial = (uint32_t)(fsid ^ (fsid >> 32));
    if (serial == 0) {
        uint64_t dev = (uint64_t)st.st_dev;
        serial = (uint32_t)(dev ^ (dev >> 32));
    }
    if (serial == 0)
        serial = 1; /* a volume always has some serial; 0 means "unknown" to the program */

    if (lpVolumeSerialNumber != NULL)
        *lpVolumeSerialNumber = (int64_t)serial;
    /* Volume label: none. File system name: not known by name here; left empty. */
    if (lpVolumeNameBuffer != NULL && nVolumeNameSize > 0)
        lpVolumeNameBuffer[0] = '\0';
    if (lpFileSystemNameBuffer != NULL && nFileSystemNameSize > 0)
        lpFileSystemNameBuffer[0] = '\0';
    return 1;
}

/* UINT GetDriveTypeA(LPCSTR lpRootPathName)
 * VB (GalroRo): (String) As eDriveType (Integer): 0 unknown, 1 no root dir, 2 removable,
 * 3 fixed, 4 remote, 5 CD-ROM, 6 RAM disk. Classified by the file system type. */
int32_t GetDriveTypeA(const char *lpRootPathName)
{
    if (lpRootPathName == NULL || *lpRootPathName == '\0')
        lpRootPathName = "/"; /* NULL means the current drive's root on Windows */
    struct stat st;
    if (stat(lpRootPathName, &st) != 0 || !S_ISDIR(st.st_mode))
        return 1;
    struct statfs fs;
    if (statfs(lpRootPathName, &fs) != 0)
        return 0;
    switch ((unsigned long)fs.f_type) {
    case 0x01021994UL: /* tmpfs */
    case 0x858458f6UL: /* ramfs */
        return 6;
    case 0x6969UL:     /* nfs */
    case 0xFF534D42UL: /* cifs */
    case 0xFE534D42UL: /* smb2 */
    case 0x517BUL:     /* smb */
    case 0x65735546UL: /* fuse (sshfs and the like) */
        return 4;
    case 0x9660UL:     /* iso9660 */
    case 0x15013346UL: /* udf */
        return 5;
    default:
        return 3;
    }
}
