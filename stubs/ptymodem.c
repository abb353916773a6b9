/*
 * Stand-in for a serial driver's modem lines, preloaded (LD_PRELOAD) into the program so that Mono's
 * SerialPort can open the pseudo-terminal of stubs/gps-device: SerialPort.Open sets DTR and RTS, and a
 * pseudo-terminal has no modem lines, so the kernel answers those calls "Inappropriate ioctl for
 * device". Here the modem-line calls (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC) succeed on such a
 * device, reporting no lines set, and every other call is passed on unchanged.
 * Build: cc -shared -fPIC -o stubs/ptymodem.so stubs/ptymodem.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
