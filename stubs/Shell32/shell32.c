/* Stand-in for the Windows shell's ShellExecuteEx (Shell32), which this machine lacks. Built as
   libShell32.so beside WingDir.exe so that DllImport("Shell32") finds it. For the "properties"
   verb it prints the file's path, size and modification time on standard output instead of
   opening a Properties sheet; a file that does not exist fails with errno ENOENT. */
#include <errno.h>
#include <stdio.h>
#include <string.h>
#include <sys/stat.h>
#include <time.h>

/* Laid out as WingDir's SHELLEXECUTEINFO structure (sequential, ANSI strings). */
typedef struct {
    int cbSize;
    int fMask;
    void *hwnd;
    const char *lpVerb;
    const char *lpFile;
    const char *lpParameters;
    const char *lpDirectory;
    int nShow;
    void *hInstApp;
    void *lpIDList;
    const char *lpClass;
    void *hkeyClass;
    int dwHotKey;
    void *hIcon;
    void *hProcess;
} SHELLEXECUTEINFO;

int ShellExecuteEx(SHELLEXECUTEINFO *info)
{
    char path[4096];
    struct stat st;
    char when[32];
    size_t i;

    /* The form joins folder and file with a backslash. */
    strncpy(path, info->lpFile ? info->lpFile : "", sizeof path - 1);
    path[sizeof path - 1] = '\0';
    for (i = 0; path[i]; i++)
        if (path[i] == '\\')
            path[i] = '/';
    if (stat(path, &st) != 0) {
        errno = ENOENT;
        return 0;
    }
    strftime(when, sizeof when, "%Y-%m-%d %H:%M:%S", localtime(&st.st_mtime));
    printf("%s: %s, %lld bytes, modified %s\n", info->lpVerb, path, (long long)st.st_size, when);
    fflush(stdout);
    return 1;
}
