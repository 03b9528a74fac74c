/* Stand-in for the few Win32 functions the programs call and this machine lacks:
 * gdi32 CreateEllipticRgn and user32 SetWindowRgn (008_TimeManager: the clock face is clipped to
 * an ellipse, done here with the X Shape extension on the control's X window), and kernel32
 * WinExec (012_ResourcesManager: starts a command line, a Windows path in it read with the drive
 * letter dropped and '\' as '/').
 * Built with gcc into libwin32.so beside each exe and named by a <dllmap> in the exe's .config.
 * libX11 and libXext are opened at run time (Mono's Windows Forms already needs them), so no
 * X headers are needed to build. */
#include <dlfcn.h>
#include <errno.h>
#include <fcntl.h>
#include <stdlib.h>
#include <string.h>
#include <sys/wait.h>
#include <unistd.h>

typedef struct { int left, top, right, bottom; } Rgn;
static Rgn *regions;
static int region_count;

/* A region is kept as its bounding box; the handle is its index plus one. */
int CreateEllipticRgn(int x1, int y1, int x2, int y2)
{
    Rgn *grown = realloc(regions, (region_count + 1) * sizeof(Rgn));
    if (!grown || x2 <= x1 || y2 <= y1)
        return 0;
    regions = grown;
    regions[region_count] = (Rgn){ x1, y1, x2, y2 };
    return ++region_count;
}

/* Sets the window's shape to the ellipse of hRgn. */
int SetWindowRgn(int hwnd, int hRgn, int bRedraw)
{
    static void *display;
    static void *(*XOpenDisplay)(const char *);
    static unsigned long (*XCreatePixmap)(void *, unsigned long, unsigned, unsigned, unsigned);
    static void *(*XCreateGC)(void *, unsigned long, unsigned long, void *);
    static int (*XSetForeground)(void *, void *, unsigned long);
    static int (*XFillRectangle)(void *, unsigned long, void *, int, int, unsigned, unsigned);
    static int (*XFillArc)(void *, unsigned long, void *, int, int, unsigned, unsigned, int, int);
    static int (*XFreeGC)(void *, void *);
    static int (*XFreePixmap)(void *, unsigned long);
    static int (*XFlush)(void *);
    static void (*XShapeCombineMask)(void *, unsigned long, int, int, int, unsigned long, int);
    (void)bRedraw;
    if (!display) {
        void *x11 = dlopen("libX11.so.6", RTLD_LAZY), *xext = dlopen("libXext.so.6", RTLD_LAZY);
        if (!x11 || !xext)
            return 0;
        XOpenDisplay = dlsym(x11, "XOpenDisplay");
        XCreatePixmap = dlsym(x11, "XCreatePixmap");
        XCreateGC = dlsym(x11, "XCreateGC");
        XSetForeground = dlsym(x11, "XSetForeground");
        XFillRectangle = dlsym(x11, "XFillRectangle");
        XFillArc = dlsym(x11, "XFillArc");
        XFreeGC = dlsym(x11, "XFreeGC");
        XFreePixmap = dlsym(x11, "XFreePixmap");
        XFlush = dlsym(x11, "XFlush");
        XShapeCombineMask = dlsym(xext, "XShapeCombineMask");
        display = XOpenDisplay(NULL);
        if (!display)
            return 0;
    }
    if (hRgn <= 0 || hRgn > region_count)
        return 0;
    Rgn r = regions[hRgn - 1];
    unsigned w = r.right - r.left, h = r.bottom - r.top;
    unsigned long mask = XCreatePixmap(display, (unsigned)hwnd, w, h, 1);
    void *gc = XCreateGC(display, mask, 0, NULL);
    XSetForeground(display, gc, 0);
    XFillRectangle(display, mask, gc, 0, 0, w, h);
    XSetForeground(display, gc, 1);
    XFillArc(display, mask, gc, 0, 0, w, h, 0, 360 * 64);
    XShapeCombineMask(display, (unsigned)hwnd, 0 /* ShapeBounding */, r.left, r.top, mask, 0 /* ShapeSet */);
    XFreeGC(display, gc);
    XFreePixmap(display, mask);
    XFlush(display);
    return 1;
}

/* Splits a Windows command line into arguments: spaces part them, double quotes group them.
 * A path in them has its drive letter dropped and '\' read as '/' (one '/' for several). */
static char **split_command_line(const char *line)
{
    size_t n = strlen(line);
    char **argv = calloc(n / 2 + 2, sizeof(char *));
    char *buf = malloc(n + 1), *out = buf;
    int argc = 0;
    const char *p = line;
    while (*p) {
        while (*p == ' ' || *p == '\t')
            p++;
        if (!*p)
            break;
        argv[argc++] = out;
        int quoted = 0;
        for (; *p && (quoted || (*p != ' ' && *p != '\t')); p++) {
            char c = *p == '\\' ? '/' : *p;
            if (c == '"')
                quoted = !quoted;
            else if (c != '/' || out == argv[argc - 1] || out[-1] != '/')
                *out++ = c;
        }
        *out++ = '\0';
        char *arg = argv[argc - 1];
        if (arg[0] && arg[1] == ':' && arg[2] == '/')
            memmove(arg, arg + 2, strlen(arg + 2) + 1);
    }
    if (!argc)
        free(buf);
    return argv;
}

/* Starts the command line and returns 33 (above 31 means it started), or 2 when the program
 * could not be run. The program runs on by itself; the caller does not wait for it. */
int WinExec(const char *lpCmdLine, unsigned uCmdShow)
{
    char **argv = split_command_line(lpCmdLine);
    int fds[2], err = 0;
    (void)uCmdShow;
    if (!argv[0] || pipe(fds) != 0) {
        free(argv[0]);
        free(argv);
        return 2;
    }
    pid_t child = fork();
    if (child == 0) {
        close(fds[0]);
        if (fork() == 0) {
            fcntl(fds[1], F_SETFD, FD_CLOEXEC);
            execvp(argv[0], argv);
            err = errno;
            write(fds[1], &err, sizeof err);
            _exit(127);
        }
        _exit(0);
    }
    close(fds[1]);
    if (child < 0)
        err = EAGAIN;
    else {
        waitpid(child, NULL, 0);
        if (read(fds[0], &err, sizeof err) <= 0)
            err = 0;
    }
    close(fds[0]);
    free(argv[0]);
    free(argv);
    return err ? 2 : 33;
}
