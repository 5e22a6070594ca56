/* Stand-in for the modem control lines (DTR, RTS, CTS, DSR, CD) of a USB serial adapter.
 * A pty has no such lines and refuses their ioctls, but Mono's SerialPort.Open sets DTR/RTS.
 * Loaded with LD_PRELOAD, this library answers TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC on a
 * terminal that refuses them, keeping the line bits per process; every other ioctl is passed on.
 * Build: gcc -shared -fPIC -o stubs/modemlines.so stubs/modemlines.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int lines = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real(fd, request, arg);
    if (result == 0 || !isatty(fd))
        return result;
    switch (request) {
    case TIOCMGET: *(int *)arg = lines; break;
    case TIOCMSET: lines = *(int *)arg; break;
    case TIOCMBIS: lines |= *(int *)arg; break;
    case TIOCMBIC: lines &= ~*(int *)arg; break;
    default: return result;
    }
    errno = 0;
    return 0;
}
