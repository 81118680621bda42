/*
 * urlshim.c - LD_PRELOAD shim that lets Mono 6.8 hand a URL given to Process.Start to
 * xdg-open (the desktop's browser), as Windows hands it to the default browser.
 *
 * Why: Mono 6.8's shell execute first runs the URL as a program, which fails; its
 * fallback then finds xdg-open on PATH but returns that first failure without running
 * it, so Process.Start("http://...") throws "Cannot find the specified file"
 * (mono/mono issue 19836). This wrapper makes a path holding "://" look like an
 * executable file to access and stat, and when Mono execs such a path it runs
 * xdg-open with the URL instead. Every other path goes to the real calls.
 *
 * Build: gcc -shared -fPIC -o urlshim.so urlshim.c -ldl
 * Use:   LD_PRELOAD=/path/urlshim.so mono DalvaZo.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

/* The URL inside a path such as "/current/dir/http://host/page", or NULL. */
static const char *url_in(const char *path)
{
    const char *p = path ? strstr(path, "://") : NULL;
    if (!p)
        return NULL;
    while (p > path && p[-1] != '/')
        p--;
    return p;
}

int access(const char *path, int mode)
{
    static int (*real_access)(const char *, int);
    if (url_in(path))
        return 0;
    if (!real_access)
        real_access = (int (*)(const char *, int))dlsym(RTLD_NEXT, "access");
    return real_access(path, mode);
}

int stat(const char *path, struct stat *buf)
{
    static int (*real_stat)(const char *, struct stat *);
    if (url_in(path)) {
        memset(buf, 0, sizeof *buf);
        buf->st_mode = S_IFREG | 0755;
        return 0;
    }
    if (!real_stat)
        real_stat = (int (*)(const char *, struct stat *))dlsym(RTLD_NEXT, "stat");
    return real_stat(path, buf);
}

int execve(const char *path, char *const argv[], char *const envp[])
{
    static int (*real_execve)(const char *, char *const[], char *const[]);
    const char *url = url_in(path);
    if (url) {
        char *const open_argv[] = {"xdg-open", (char *)url, NULL};
        return execvpe("xdg-open", open_argv, envp);
    }
    if (!real_execve)
        real_execve = (int (*)(const char *, char *const[], char *const[]))dlsym(RTLD_NEXT, "execve");
    return real_execve(path, argv, envp);
}
