/*
 * ptyserial.c - STAND-IN / TEST DOUBLE, not part of the real program.
 *
 * An LD_PRELOAD library that lets Mono's System.IO.Ports.SerialPort open a
 * pseudo-terminal (pty) as if it were a serial port.  Mono's serial code
 * (libMonoPosixHelper, serial.c: set_signal/get_signals) reads and sets the
 * modem lines (RTS/DTR) with TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC; a Linux pty
 * has no modem lines and refuses these with ENOTTY, so SerialPort.Open throws.
 *
 * This wraps ioctl(): the real call is made first; only if it fails with
 * ENOTTY/EINVAL for one of those four requests on a fd whose target is under
 * /dev/pts/ (or /dev/ptmx) is the failure replaced: TIOCMGET answers 0 (no
 * line set), TIOCMSET/TIOCMBIS/TIOCMBIC succeed and change nothing.  Every
 * other call passes through unchanged.
 *
 * Build: gcc -shared -fPIC -O2 -o libptyserial.so ptyserial.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stdio.h>
#include <string.h>
#include <sys/ioctl.h>
#include <unistd.h>

typedef int (*ioctl_fn)(int, unsigned long, ...);

static int is_pty(int fd)
{
    char link[64], target[256];
    ssize_t n;

    snprintf(link, sizeof link, "/proc/self/fd/%d", fd);
    n = readlink(link, target, sizeof target - 1);
    if (n <= 0)
        return 0;
    target[n] = '\0';
    return strncmp(target, "/dev/pts/", 9) == 0 || strcmp(target, "/dev/ptmx") == 0;
}

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl;
    va_list ap;
    void *arg;
    int rc, saved;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");

    rc = real_ioctl(fd, request, arg);
    if (rc != -1)
        return rc;

    saved = errno;
    if ((saved == ENOTTY || saved == EINVAL) &&
        (request == TIOCMGET || request == TIOCMSET ||
         request == TIOCMBIS || request == TIOCMBIC) &&
        is_pty(fd)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        return 0;
    }
    errno = saved;
    return rc;
}
