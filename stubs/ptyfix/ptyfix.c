/* ptyfix: LD_PRELOAD helper for running the program against the lantern stand-in.
 * Mono's SerialPort.Open() sets the DTR/RTS modem lines with TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC;
 * a pseudo-terminal has no modem lines and refuses them with ENOTTY, so Open() fails. This library
 * lets those four requests succeed (reporting no lines set) when the real call fails with ENOTTY.
 * Every other ioctl goes straight through. Built by stubs/Lantern/start.sh. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int r;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    r = real_ioctl(fd, request, arg);
    if (r == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        errno = 0;
        return 0;
    }
    return r;
}
