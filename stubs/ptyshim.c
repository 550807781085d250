/* Test shim, not part of the product: lets Mono's System.IO.Ports.SerialPort open a
 * pseudo-terminal (the socat pair in front of the stand-in bus device, see start-bus.sh).
 * A pty has no modem lines, so the modem-line ioctls (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC)
 * fail with ENOTTY and Mono's SerialPort.Open throws "Inappropriate ioctl for device".
 * Preloaded, this wraps ioctl: when one of those four fails with ENOTTY or EINVAL it succeeds
 * instead, keeping the lines per descriptor; DSR, CTS and CD always read as set.
 * Build: gcc -shared -fPIC -o libptyshim.so ptyshim.c -ldl
 * Use:   LD_PRELOAD=/path/to/libptyshim.so mono Program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

#define MAXFD 1024
#define ALWAYS (TIOCM_DSR | TIOCM_CTS | TIOCM_CD)

static int lines[MAXFD]; /* DTR/RTS as last set by the program, per descriptor */

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc, *bits, *mine;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == 0 || (errno != ENOTTY && errno != EINVAL) || fd < 0 || fd >= MAXFD)
        return rc;

    mine = &lines[fd];
    bits = (int *)arg;
    switch (request) {
    case TIOCMGET: *bits = *mine | ALWAYS; break;
    case TIOCMSET: *mine = *bits;          break;
    case TIOCMBIS: *mine |= *bits;         break;
    case TIOCMBIC: *mine &= ~*bits;        break;
    default:       return rc; /* errno untouched */
    }
    return 0;
}
