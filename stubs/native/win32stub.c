/* Stand-in for the kernel32 and user32 entry points that the program calls and that Linux has
   no twin for; Mono reaches it through the <dllmap> entries in the assemblies' .config files. */
#include <stdio.h>
#include <time.h>
#include <unistd.h>
#include <sys/statvfs.h>
#include <dlfcn.h>

static struct timespec started;

__attribute__((constructor)) static void start_clock(void) { clock_gettime(CLOCK_MONOTONIC, &started); }

/* Milliseconds since the library was loaded (Windows counts from boot; callers only take differences). */
unsigned int GetTickCount(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (unsigned int)((now.tv_sec - started.tv_sec) * 1000 + (now.tv_nsec - started.tv_nsec) / 1000000);
}

/* Cuts the file at the handle's current position; the handle is a file descriptor under Mono. */
int SetEndOfFile(int handle)
{
    off_t here = lseek(handle, 0, SEEK_CUR);
    return here >= 0 && ftruncate(handle, here) == 0;
}

int SetProcessWorkingSetSize(void *process, int min, int max) { return 1; }

/* The serial of the file system that holds the root path ("/" when the path is empty, as a Linux
   path has no drive letter), cut to Windows' 32 bits; fails like Windows for a missing path. */
long long GetVolumeInformationA(const char *root, char *name, int nameSize, long long *serial,
                          int maxComponent, int flags, char *fsName, int fsNameSize)
{
    struct statvfs fs;
    if (statvfs(root && *root ? root : "/", &fs) != 0) return 0;
    if (serial) *serial = (unsigned int)fs.f_fsid;
    return 1;
}

int ReleaseCapture(void) { return 1; }

/* WM_NCLBUTTONDOWN on HTCAPTION: Windows drags the window by its caption in a loop that ends when
   the left button is let go. Here the loop follows the pointer through X (the handle is the X
   window; its top-level ancestor is moved), on a connection of its own to Mono's display.
   Other messages are not handled. */
typedef int (*XErrorHandler)(void *, void *);
static int ignore_x_error(void *display, void *event) { return 0; }

int SendMessageA(void *hwnd, int msg, int wParam, int lParam)
{
    if (msg != 0xA1 || wParam != 2) return 0;
    void *x = dlopen("libX11.so.6", RTLD_LAZY);
    if (!x) return 0;
    void *(*open)(const char *) = dlsym(x, "XOpenDisplay");
    int (*close)(void *) = dlsym(x, "XCloseDisplay");
    XErrorHandler (*on_error)(XErrorHandler) = dlsym(x, "XSetErrorHandler");
    int (*tree)(void *, unsigned long, unsigned long *, unsigned long *, unsigned long **, unsigned *) = dlsym(x, "XQueryTree");
    int (*where)(void *, unsigned long, unsigned long *, unsigned long *, int *, int *, int *, int *, unsigned *) = dlsym(x, "XQueryPointer");
    int (*translate)(void *, unsigned long, unsigned long, int, int, int *, int *, unsigned long *) = dlsym(x, "XTranslateCoordinates");
    int (*move)(void *, unsigned long, int, int) = dlsym(x, "XMoveWindow");
    int (*flush)(void *) = dlsym(x, "XFlush");
    int (*xfree)(void *) = dlsym(x, "XFree");
    void *d = open(NULL);
    if (!d) { dlclose(x); return 0; }
    XErrorHandler before = on_error(ignore_x_error);
    unsigned long w = (unsigned long)hwnd, root = 0, parent, *kids, child;
    unsigned n, mask = 0;
    int px, py, wx, wy, left, top;
    while (tree(d, w, &root, &parent, &kids, &n)) {
        if (kids) xfree(kids);
        if (parent == root) break;
        w = parent;
    }
    if (root && translate(d, w, root, 0, 0, &left, &top, &child) && where(d, root, &root, &child, &px, &py, &wx, &wy, &mask)) {
        int dx = px - left, dy = py - top;
        while (mask & (1 << 8)) {
            move(d, w, px - dx, py - dy);
            flush(d);
            usleep(10000);
            if (!where(d, root, &root, &child, &px, &py, &wx, &wy, &mask)) break;
        }
    }
    on_error(before);
    close(d);
    dlclose(x);
    return 0;
}
