/* Stand-in for the kernel32 and user32 entry points that the program calls and that Linux has
   no twin for; Mono reaches it through the <dllmap> entries in the assemblies' .config files. */
#include <stdio.h>
#include <time.h>
#include <unistd.h>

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

/* There is no volume serial here: the call fails as it does on Windows for a missing drive. */
long long GetVolumeInformationA(const char *root, char *name, int nameSize, long long *serial,
                                int maxComponent, int flags, char *fsName, int fsNameSize) { return 0; }

int ReleaseCapture(void) { return 1; }

int SendMessageA(void *hwnd, int msg, int wParam, int lParam) { return 0; }
