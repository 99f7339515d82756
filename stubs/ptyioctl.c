/* Stand-in for a real serial device's modem lines, loaded with LD_PRELOAD by serial.sh's users.
 * A pseudo-terminal has no DTR/RTS/CTS lines and refuses TIOCMGET, TIOCMSET, TIOCMBIS and
 * TIOCMBIC with ENOTTY, which makes Mono's SerialPort.Open fail. This answers those four with
 * success on such a descriptor, TIOCMGET reporting no signals; every other call passes through. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET ||
                                            request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        result = 0;
    }
    return result;
}
