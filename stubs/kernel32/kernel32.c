/*
 * Stand-in for the one kernel32.dll function that PelneVel calls on Windows: CopyFile.
 * Built as libkernel32.so next to PelneVel.exe when not on Windows; App.config maps
 * kernel32.dll to it. Like Windows' CopyFile it drops a \\?\ prefix, takes backslashes as
 * folder separators, copies the file, keeps its last-write time, honours bFailIfExists and
 * reports failure by returning 0 with the Windows error number as the last error (errno).
 * The Declare passes its ByVal String arguments as VBByRefStr, which Mono hands over as UTF-8.
 */
#include <errno.h>
#include <fcntl.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

enum { ERROR_FILE_NOT_FOUND = 2, ERROR_PATH_NOT_FOUND = 3, ERROR_ACCESS_DENIED = 5,
       ERROR_WRITE_FAULT = 29, ERROR_READ_FAULT = 30, ERROR_FILE_EXISTS = 80 };

/* The path without the \\?\ prefix, with backslashes turned into slashes. */
static int to_path(const char *in, char *out, size_t size)
{
    size_t n;
    if (strncmp(in, "\\\\?\\", 4) == 0)
        in += 4;
    for (n = 0; in[n]; n++) {
        if (n + 1 >= size)
            return -1;
        out[n] = in[n] == '\\' ? '/' : in[n];
    }
    out[n] = 0;
    return 0;
}

static int fail(int code)
{
    errno = code;
    return 0;
}

static int open_error(int err, int missing)
{
    if (err == ENOENT || err == ENOTDIR)
        return fail(missing);
    if (err == EEXIST)
        return fail(ERROR_FILE_EXISTS);
    return fail(ERROR_ACCESS_DENIED);
}

int CopyFile(const char *lpExistingFileName, const char *lpNewFileName, int bFailIfExists)
{
    char from[4096], to[4096], buf[65536];
    struct stat st;
    struct timespec times[2];
    ssize_t got;
    int in, out;

    if (to_path(lpExistingFileName, from, sizeof from) || to_path(lpNewFileName, to, sizeof to))
        return fail(ERROR_PATH_NOT_FOUND);
    in = open(from, O_RDONLY);
    if (in < 0)
        return open_error(errno, ERROR_FILE_NOT_FOUND);
    if (fstat(in, &st) != 0 || S_ISDIR(st.st_mode)) {
        close(in);
        return fail(ERROR_ACCESS_DENIED);
    }
    out = open(to, O_WRONLY | O_CREAT | O_TRUNC | (bFailIfExists ? O_EXCL : 0), st.st_mode & 0777);
    if (out < 0) {
        int err = errno;
        close(in);
        return open_error(err, ERROR_PATH_NOT_FOUND);
    }
    while ((got = read(in, buf, sizeof buf)) > 0) {
        if (write(out, buf, (size_t)got) != got) {
            close(in);
            close(out);
            return fail(ERROR_WRITE_FAULT);
        }
    }
    close(in);
    if (got < 0) {
        close(out);
        return fail(ERROR_READ_FAULT);
    }
    times[0] = st.st_atim;
    times[1] = st.st_mtim;
    futimens(out, times);
    close(out);
    errno = 0;
    return 1;
}
