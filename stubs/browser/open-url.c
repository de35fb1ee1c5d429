/* Stand-in for the system handing a web address to the browser. Mono 6.8's Process.Start of an
 * address tries it as a program, then finds xdg-open but never starts it, so no address reaches a
 * browser here. Loaded into the program's mono with LD_PRELOAD (run.sh): for a path that holds an
 * http:// or https:// address, access() answers allowed and stat() an executable file, so Mono
 * takes the address as the program, and execve() of it runs $BROWSER with the address. Every
 * other path goes to the real call. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

/* The web address in a path that Mono built from it (a folder before it), or NULL. */
static const char *address(const char *path)
{
    const char *at;
    if (!path) return NULL;
    at = strstr(path, "http://");
    return at ? at : strstr(path, "https://");
}

int access(const char *path, int mode)
{
    static int (*real)(const char *, int);
    if (address(path)) return 0;
    if (!real) real = (int (*)(const char *, int))dlsym(RTLD_NEXT, "access");
    return real(path, mode);
}

int stat(const char *path, struct stat *st)
{
    static int (*real)(const char *, struct stat *);
    if (address(path)) {
        memset(st, 0, sizeof *st);
        st->st_mode = S_IFREG | 0755;
        return 0;
    }
    if (!real) real = (int (*)(const char *, struct stat *))dlsym(RTLD_NEXT, "stat");
    return real(path, st);
}

int execve(const char *path, char *const argv[], char *const envp[])
{
    static int (*real)(const char *, char *const[], char *const[]);
    const char *url = address(path), *browser = getenv("BROWSER");
    if (!real) real = (int (*)(const char *, char *const[], char *const[]))dlsym(RTLD_NEXT, "execve");
    if (url && browser) {
        char *args[] = { (char *)browser, (char *)url, NULL };
        return real(browser, args, envp);
    }
    return real(path, argv, envp);
}
