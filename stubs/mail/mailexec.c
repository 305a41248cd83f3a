/* Mail hand-off shim for the program under Mono 6.8, preloaded with LD_PRELOAD beside
   ptyioctl.so. This Mono's Process.Start("mailto:...") looks up xdg-open on PATH but never
   runs it; it only tries to run the URL itself as a program. So here access() of a path that
   holds "mailto:" answers yes, stat() shows an executable file, and execve() of such a path
   runs xdg-open from PATH (the mail stand-in stubs/mail/xdg-open) with the URL. Every other
   call goes through untouched. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <unistd.h>

static const char *mailto(const char *path)
{
    for (const char *p = path; p && *p; p++)
        if (strncasecmp(p, "mailto:", 7) == 0) return p;
    return NULL;
}

int access(const char *path, int mode)
{
    static int (*real_access)(const char *, int);
    if (!real_access) real_access = (int (*)(const char *, int))dlsym(RTLD_NEXT, "access");
    return mailto(path) ? 0 : real_access(path, mode);
}

int stat(const char *path, struct stat *st)
{
    static int (*real_stat)(const char *, struct stat *);
    if (!real_stat) real_stat = (int (*)(const char *, struct stat *))dlsym(RTLD_NEXT, "stat");
    if (!mailto(path)) return real_stat(path, st);
    memset(st, 0, sizeof *st);
    st->st_mode = S_IFREG | 0755;
    return 0;
}

int execve(const char *path, char *const argv[], char *const envp[])
{
    static int (*real_execve)(const char *, char *const[], char *const[]);
    static char url[1 << 16];               /* static: no malloc between fork and exec */
    if (!real_execve) real_execve = (int (*)(const char *, char *const[], char *const[]))dlsym(RTLD_NEXT, "execve");
    const char *start = mailto(path);
    if (!start) return real_execve(path, argv, envp);
    /* Mono splits the URL at a stray quote: join the pieces back with spaces */
    strncpy(url, start, sizeof url - 1);
    for (int i = 1; argv[i]; i++) {
        strncat(url, " ", sizeof url - strlen(url) - 1);
        strncat(url, argv[i], sizeof url - strlen(url) - 1);
    }
    char *args[] = {"xdg-open", url, NULL};
    return execvpe("xdg-open", args, envp);
}
