/* Stand-in for the serial cable's modem lines: a pseudo-terminal has no DTR/RTS/CTS/DSR, so its
   ioctls for them fail and Mono's SerialPort.Open gives up. Preloaded (LD_PRELOAD), this answers
   TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC with success where the device refuses them. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int r;
    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real) real = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    r = real(fd, request, arg);
    if (r == -1 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg) *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR;
        r = 0;
    }
    return r;
}
