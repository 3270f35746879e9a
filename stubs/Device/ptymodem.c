/* Stand-in help for the device stand-in: Mono's SerialPort.Open sets the modem lines, which a
 * pseudo-terminal refuses ("Inappropriate ioctl for device"). Preloaded into the program
 * (LD_PRELOAD), this ioctl lets TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC succeed as no-ops there. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...) {
    static int (*real)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *argument = va_arg(args, void *);
    va_end(args);
    if (!real) real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real(fd, request, argument);
    if (result < 0 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET) *(int *)argument = 0;
        return 0;
    }
    return result;
}
