/* Stands in for the path rules of Windows, which the programs assume ("Daten\Vorlagen", gPath & "\x.layout"):
   preloaded (LD_PRELOAD) into Mono, it turns every "\" into "/" in the path arguments of the libc calls that
   Mono's runtime and its file system library (libmono-native) make and in the arguments of a started program
   that name an existing file, and, as Windows' CreateDirectory does for such a path, creates the missing parent
   folders when a folder is made. Paths without "\" pass unchanged. As Windows' shell opens a document that is
   started with its application, Mono starts a file that is no program (a saved .docx) through the desktop's
   opener xdg-open. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <fcntl.h>
#include <limits.h>
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/statfs.h>
#include <sys/statvfs.h>
#include <sys/time.h>
#include <sys/types.h>
#include <dirent.h>
#include <unistd.h>
#include <utime.h>

/* the next definition of NAME (libc's), looked up once */
#define REAL(ret, name, ...) \
    static ret (*real)(__VA_ARGS__); \
    if (!real) real = (ret (*)(__VA_ARGS__))dlsym(RTLD_NEXT, name)

/* P as a Unix path in BUF; P itself when it holds no "\" (or is too long to copy) */
static const char *unix_path(const char *p, char *buf)
{
    if (p == NULL || strchr(p, '\\') == NULL) return p;
    size_t n = strlen(p);
    if (n >= PATH_MAX) return p;
    for (size_t i = 0; i <= n; i++) buf[i] = p[i] == '\\' ? '/' : p[i];
    return buf;
}
#define UNIX(p) char p##_buf[PATH_MAX]; p = unix_path(p, p##_buf)

/* a file that is no program, asked for in Mono (which asks access(X_OK) before it starts a file) */
static int document(const char *p)
{
    static int mono = -1;
    struct stat s;
    if (mono < 0) { char e[PATH_MAX]; ssize_t n = readlink("/proc/self/exe", e, sizeof e - 1); e[n > 0 ? n : 0] = '\0'; mono = strstr(e, "mono") != NULL; }
    return mono && stat(p, &s) == 0 && S_ISREG(s.st_mode) && !(s.st_mode & 0111);
}

int access(const char *p, int mode) { REAL(int, "access", const char *, int); UNIX(p); return real(p, (mode & X_OK) && document(p) ? mode & ~X_OK : mode); }
int chdir(const char *p) { REAL(int, "chdir", const char *); UNIX(p); return real(p); }
int chmod(const char *p, mode_t m) { REAL(int, "chmod", const char *, mode_t); UNIX(p); return real(p, m); }
int stat(const char *p, struct stat *s) { REAL(int, "stat", const char *, struct stat *); UNIX(p); return real(p, s); }
int lstat(const char *p, struct stat *s) { REAL(int, "lstat", const char *, struct stat *); UNIX(p); return real(p, s); }
int statfs(const char *p, struct statfs *s) { REAL(int, "statfs", const char *, struct statfs *); UNIX(p); return real(p, s); }
int statvfs(const char *p, struct statvfs *s) { REAL(int, "statvfs", const char *, struct statvfs *); UNIX(p); return real(p, s); }
int rmdir(const char *p) { REAL(int, "rmdir", const char *); UNIX(p); return real(p); }
int unlink(const char *p) { REAL(int, "unlink", const char *); UNIX(p); return real(p); }
int remove(const char *p) { REAL(int, "remove", const char *); UNIX(p); return real(p); }
DIR *opendir(const char *p) { REAL(DIR *, "opendir", const char *); UNIX(p); return real(p); }
FILE *fopen(const char *p, const char *m) { REAL(FILE *, "fopen", const char *, const char *); UNIX(p); return real(p, m); }
FILE *fopen64(const char *p, const char *m) { REAL(FILE *, "fopen64", const char *, const char *); UNIX(p); return real(p, m); }
ssize_t readlink(const char *p, char *b, size_t n) { REAL(ssize_t, "readlink", const char *, char *, size_t); UNIX(p); return real(p, b, n); }
char *realpath(const char *p, char *r) { REAL(char *, "realpath", const char *, char *); UNIX(p); return real(p, r); }
int utime(const char *p, const struct utimbuf *t) { REAL(int, "utime", const char *, const struct utimbuf *); UNIX(p); return real(p, t); }
int utimes(const char *p, const struct timeval t[2]) { REAL(int, "utimes", const char *, const struct timeval *); UNIX(p); return real(p, t); }
int inotify_add_watch(int fd, const char *p, uint32_t m) { REAL(int, "inotify_add_watch", int, const char *, uint32_t); UNIX(p); return real(fd, p, m); }
int link(const char *a, const char *b) { REAL(int, "link", const char *, const char *); UNIX(a); UNIX(b); return real(a, b); }
int symlink(const char *a, const char *b) { REAL(int, "symlink", const char *, const char *); UNIX(a); UNIX(b); return real(a, b); }
int rename(const char *a, const char *b) { REAL(int, "rename", const char *, const char *); UNIX(a); UNIX(b); return real(a, b); }
/* A started program gets the arguments that name an existing file by a Windows path as Unix paths
   (Mono finds a started .exe's folder from its path). Only the stack is used: this runs after fork. */
#define UNIX_ARGV(a) \
    size_t a##_n = 0; while (a[a##_n]) a##_n++; \
    char *a##_v[a##_n + 1]; char a##_pool[8192]; size_t a##_used = 0; \
    for (size_t i = 0; i <= a##_n; i++) { \
        a##_v[i] = a[i]; \
        size_t l = a[i] && strchr(a[i], '\\') ? strlen(a[i]) + 1 : 0; \
        if (l == 0 || a##_used + l > sizeof a##_pool) continue; \
        char *t = a##_pool + a##_used; \
        for (size_t k = 0; k < l; k++) t[k] = a[i][k] == '\\' ? '/' : a[i][k]; \
        if (access(t, F_OK) == 0) { a##_v[i] = t; a##_used += l; } \
    }

int execv(const char *p, char *const a[]) { REAL(int, "execv", const char *, char *const *); UNIX(p); UNIX_ARGV(a); return real(p, a_v); }
int execvp(const char *p, char *const a[]) { REAL(int, "execvp", const char *, char *const *); UNIX(p); UNIX_ARGV(a); return real(p, a_v); }
int execve(const char *p, char *const a[], char *const e[])
{
    REAL(int, "execve", const char *, char *const *, char *const *);
    UNIX(p); UNIX_ARGV(a);
    char *x[] = { "xdg-open", (char *)p, NULL };
    if (document(p)) { execvpe("xdg-open", x, e); return -1; }
    return real(p, a_v, e);
}

int open(const char *p, int flags, ...)
{
    REAL(int, "open", const char *, int, ...);
    mode_t m = 0;
    if (flags & (O_CREAT | O_TMPFILE)) { va_list v; va_start(v, flags); m = va_arg(v, mode_t); va_end(v); }
    UNIX(p);
    return real(p, flags, m);
}

int open64(const char *p, int flags, ...)
{
    REAL(int, "open64", const char *, int, ...);
    mode_t m = 0;
    if (flags & (O_CREAT | O_TMPFILE)) { va_list v; va_start(v, flags); m = va_arg(v, mode_t); va_end(v); }
    UNIX(p);
    return real(p, flags, m);
}

/* a Windows path ("a\b\c") gets its missing parent folders, as CreateDirectory makes them on Windows */
int mkdir(const char *p, mode_t m)
{
    REAL(int, "mkdir", const char *, mode_t);
    const char *orig = p;
    UNIX(p);
    int rc = real(p, m);
    if (rc == 0 || errno != ENOENT || p == orig) return rc;
    for (char *s = p_buf + 1; *s; s++) {
        if (*s != '/') continue;
        *s = '\0';
        int r = real(p_buf, 0777);
        int e = errno;
        *s = '/';
        if (r != 0 && e != EEXIST) { errno = e; return r; }
    }
    return real(p, m);
}
