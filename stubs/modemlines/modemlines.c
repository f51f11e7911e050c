/* Stand-in for the modem lines of a serial port, given to Mono through LD_PRELOAD. Mono's SerialPort
   asks for the modem lines (TIOCMGET and the like), which a pseudo-terminal refuses with ENOTTY; this
   answers those with success and passes every other call on. It also keeps the output flush from
   dropping what was written: a real line has sent those bytes at once, while a pseudo-terminal holds
   them until the far end reads, and its output flush would discard them. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        errno = 0;
        return 0;
    }
    return result;
}


int tcflush(int fd, int queue_selector)
{
    static int (*real_tcflush)(int, int);

    if (!real_tcflush)
        real_tcflush = (int (*)(int, int))dlsym(RTLD_NEXT, "tcflush");
    if (queue_selector == TCOFLUSH)
        return 0;
    return real_tcflush(fd, queue_selector == TCIOFLUSH ? TCIFLUSH : queue_selector);
}
