/*
 * Stand-in for Windows' shell32.dll under Mono: Mono loads DllImport("shell32") as
 * libshell32.so. Only ShellExecuteA is called (mailto: links and web addresses).
 * The Windows shell is not here: the file or URL is handed to xdg-open when it is on PATH,
 * otherwise nothing happens. Either way the answer is 42 (> 32 means success on Windows).
 */
#define _GNU_SOURCE
#include <errno.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/types.h>
#include <sys/wait.h>
#include <unistd.h>

#define SE_ERR_FNF 2

static int on_path(const char *prog)
{
    const char *path = getenv("PATH");
    if (path == NULL)
        return 0;
    size_t plen = strlen(prog);
    while (*path) {
        const char *end = strchr(path, ':');
        size_t dlen = end ? (size_t)(end - path) : strlen(path);
        char buf[4096];
        if (dlen > 0 && dlen + 1 + plen + 1 <= sizeof buf) {
            memcpy(buf, path, dlen);
            buf[dlen] = '/';
            memcpy(buf + dlen + 1, prog, plen + 1);
            struct stat st;
            if (stat(buf, &st) == 0 && S_ISREG(st.st_mode) && access(buf, X_OK) == 0)
                return 1;
        }
        if (end == NULL)
            break;
        path = end + 1;
    }
    return 0;
}

/* HINSTANCE ShellExecuteA(HWND hwnd, LPCSTR lpOperation, LPCSTR lpFile, LPCSTR lpParameters,
 *                         LPCSTR lpDirectory, INT nShowCmd)
 * VB: (Integer, String, String, String, String, Integer) As Integer.
 * The verb is taken as "open"; lpParameters are not passed on (xdg-open takes one argument).
 * xdg-open is started in a grandchild (double fork), so nothing waits for it and no zombie is
 * left; no shell is involved, so the URL needs no quoting. */
int32_t ShellExecuteA(int32_t hwnd, const char *lpOperation, const char *lpFile,
                      const char *lpParameters, const char *lpDirectory, int32_t nShowCmd)
{
    (void)hwnd; (void)lpOperation; (void)lpParameters; (void)nShowCmd;
    if (lpFile == NULL || *lpFile == '\0')
        return SE_ERR_FNF;
    if (!on_path("xdg-open"))
        return 42;

    pid_t child = fork();
    if (child == 0) {
        pid_t grandchild = fork();
        if (grandchild == 0) {
            setsid();
            if (lpDirectory != NULL && *lpDirectory != '\0')
                (void)chdir(lpDirectory);
            execlp("xdg-open", "xdg-open", lpFile, (char *)NULL);
            _exit(127);
        }
        _exit(0);
    }
    if (child > 0) {
        int status;
        while (waitpid(child, &status, 0) < 0 && errno == EINTR)
            ;
    }
    return 42;
}
