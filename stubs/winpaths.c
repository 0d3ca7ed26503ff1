/*
 * STAND-IN for the Windows file system's path convention, for Mono on Linux. MONO_IOMAP=all
 * lets Mono open, write, copy, delete and list "C:\Copywriter_data\..." paths as
 * "C:/Copywriter_data/..." below the working folder, but File.Exists, FileInfo.Exists and
 * Directory.Exists ask the C library's stat() directly, where a backslash is no separator, so
 * they never find those files. Loaded with LD_PRELOAD by start.sh and tests/run.sh, this makes
 * stat() and lstat() try a path that is not found once more with its backslashes as slashes.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <limits.h>
#include <string.h>
#include <sys/stat.h>

typedef int (*stat_fn)(const char *, struct stat *);

static int retry(stat_fn real, const char *path, struct stat *st)
{
    int rc = real(path, st);
    char slashed[PATH_MAX];
    if (rc == 0 || path == NULL || strchr(path, '\\') == NULL || strlen(path) >= PATH_MAX)
        return rc;
    strcpy(slashed, path);
    for (char *c = slashed; *c; c++)
        if (*c == '\\')
            *c = '/';
    return real(slashed, st);
}

int stat(const char *path, struct stat *st)
{
    static stat_fn real;
    if (!real)
        real = (stat_fn)dlsym(RTLD_NEXT, "stat");
    return retry(real, path, st);
}

int lstat(const char *path, struct stat *st)
{
    static stat_fn real;
    if (!real)
        real = (stat_fn)dlsym(RTLD_NEXT, "lstat");
    return retry(real, path, st);
}
