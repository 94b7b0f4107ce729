/*
 * Stand-in for a serial port's modem-control lines on a pseudo terminal (LD_PRELOAD library).
 * Mono's SerialPort sets DTR and RTS with the TIOCMGET/TIOCMSET ioctls when it opens a port; a
 * pty has no modem lines and refuses them with ENOTTY. Where the real call fails that way for one
 * of the four modem-signal requests, this answers success (no signals set); every other call is
 * the real one.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int rc;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        errno = 0;
        return 0;
    }
    return rc;
}
