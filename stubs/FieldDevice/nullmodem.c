/* Stand-in for the modem-control lines of a serial cable, which a pseudo-terminal does not have.
   Mono's SerialPort sets DTR/RTS when it opens a port, and Linux answers those ioctls on a pty
   with ENOTTY, so no port of a socat pty pair would open. Preloaded into mono
   (LD_PRELOAD=.../nullmodem.so), this answers the modem-control ioctls of a pty as a null-modem
   cable would (success; reads give DTR, RTS, DSR, CTS and CD raised) and passes every other
   ioctl on unchanged.  Build: gcc -shared -fPIC -o nullmodem.so nullmodem.c -ldl */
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
    int result;
    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl) real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && (errno == ENOTTY || errno == EINVAL) &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg) *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_DSR | TIOCM_CTS | TIOCM_CD;
        errno = 0;
        return 0;
    }
    return result;
}
