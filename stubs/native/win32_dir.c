/* Stand-in for the folder calls of kernel32.dll that 001 (settings editor) declares:
   CreateDirectoryA and RemoveDirectoryA, one level each, nonzero on success.
   Paths arrive with '\' separators and are taken with '/'. */
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

static void dir_path(char *dst, const char *src, size_t n)
{
    size_t i;
    for (i = 0; src[i] && i + 1 < n; i++)
        dst[i] = src[i] == '\\' ? '/' : src[i];
    dst[i] = 0;
}

int CreateDirectoryA(const char *path, void *security)
{
    char p[4096];
    (void)security;
    if (!path) return 0;
    dir_path(p, path, sizeof p);
    return mkdir(p, 0777) == 0;
}

int RemoveDirectoryA(const char *path)
{
    char p[4096];
    if (!path) return 0;
    dir_path(p, path, sizeof p);
    return rmdir(p) == 0;
}
