/* Stand-in helper for the serial test path (not part of PC Trace): a pty has no modem lines,
   so Linux answers TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC on it with ENOTTY, and Mono's
   SerialPort.Open() fails with "Inappropriate ioctl for device". Loaded with LD_PRELOAD into
   the program (or the tests), it answers those requests on a pty as "no lines set".
   Build: gcc -shared -fPIC -O2 -o libptyshim.so ptyshim.c -ldl (stubs/devices-standin.sh does it). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long req, ...) {
    static int (*real)(int, unsigned long, void *) = 0;
    va_list ap; va_start(ap, req); void *arg = va_arg(ap, void *); va_end(ap);
    if (!real) real = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    int r = real(fd, req, arg);
    if (r == -1 && errno == ENOTTY &&
        (req == TIOCMGET || req == TIOCMSET || req == TIOCMBIS || req == TIOCMBIC)) {
        if (req == TIOCMGET && arg) *(int *)arg = 0;
        errno = 0; return 0;
    }
    return r;
}
