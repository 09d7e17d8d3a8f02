/*
 * STAND-IN PART FOR A SERIAL PORT'S MODEM LINES (LD_PRELOAD library), used with stubs/Serial/serial_device.sh.
 * 003_ZalnoNor's scale, customer display and COM printer open System.IO.Ports.SerialPort "COM<n>"; under
 * Mono that is a path relative to the working directory, linked there to one end of a pseudo-terminal
 * pair. Mono's serial stream sets and reads the modem lines (DTR, RTS, CTS, DSR, CD) through ioctl
 * TIOCMGET / TIOCMSET / TIOCMBIS / TIOCMBIC, which a pty refuses with ENOTTY. This library answers only
 * those four requests, and only where the real ioctl refused them: it keeps the lines a program sets,
 * per file descriptor, and reports CTS, DSR and CD as raised (a device is attached). Every other ioctl
 * goes to the C library unchanged.
 * Build: cc -shared -fPIC -O2 -o libmodemlines.so modemlines.c -ldl
 * Use:   LD_PRELOAD=/path/libmodemlines.so mono Program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stddef.h>
#include <sys/ioctl.h>

#define MAX_FDS 4096
static int lines[MAX_FDS];

typedef int (*ioctl_fn)(int, unsigned long, ...);

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl;
    va_list ap;
    void *arg;
    int r, *bits;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");
    r = real_ioctl(fd, request, arg);
    if (r == 0 || errno != ENOTTY || fd < 0 || fd >= MAX_FDS || arg == NULL)
        return r;
    bits = (int *)arg;
    switch (request) {
    case TIOCMGET:
        *bits = lines[fd] | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        return 0;
    case TIOCMSET:
        lines[fd] = *bits;
        return 0;
    case TIOCMBIS:
        lines[fd] |= *bits;
        return 0;
    case TIOCMBIC:
        lines[fd] &= ~*bits;
        return 0;
    }
    return r;
}
