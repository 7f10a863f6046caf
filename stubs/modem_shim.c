/*
 * Stand-in for the modem-control lines (DTR, RTS, CTS, DSR, CD) of a real serial cable.
 * A pty from socat has no such lines: the kernel answers TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC
 * with ENOTTY, and Mono's SerialPort.Open fails ("Inappropriate ioctl for device").
 * Loaded with LD_PRELOAD, this library lets those four calls succeed when the device refuses
 * them with ENOTTY (TIOCMGET reports all lines set); every other call goes through unchanged.
 * Build: gcc -shared -fPIC -o stubs/bin/modem_shim.so stubs/modem_shim.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*echtes_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int r;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!echtes_ioctl)
        echtes_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    r = echtes_ioctl(fd, request, arg);
    if (r == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        return 0;
    }
    return r;
}
