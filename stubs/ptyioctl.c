/*
 * Stand-in for a serial device's modem-signal lines, preloaded (LD_PRELOAD) into Mono so that
 * SerialPort can open the pty of the serial stand-in (serial-device.sh). A pty has no modem
 * lines: TIOCMGET, TIOCMBIS and TIOCMBIC fail there with ENOTTY, and Mono's Open gives up with
 * "Inappropriate ioctl for device". Only for those three requests, and only when the real call
 * says ENOTTY, this answers success (with no line raised for TIOCMGET). Build:
 *   gcc -shared -fPIC -o stubs/libptyioctl.so stubs/ptyioctl.c -ldl
 */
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
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return rc;
}
