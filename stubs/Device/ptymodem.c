/* Stand-in help for the device stand-in: Mono's SerialPort.Open sets the modem lines, which a
 * pseudo-terminal refuses ("Inappropriate ioctl for device"). Preloaded into the program
 * (LD_PRELOAD), this ioctl lets TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC succeed as no-ops there.
 * Its poll lets the program end: Mono's serial read waits in poll on the terminal with no time
 * limit and restarts the wait when a signal interrupts it, so the runtime's signals at exit never
 * bring the reading thread back. An interrupted wait on one terminal reports nothing ready, which
 * the read gives as a timeout. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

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

int poll(struct pollfd *fds, nfds_t nfds, int timeout) {
    static int (*real)(struct pollfd *, nfds_t, int);
    if (!real) real = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");
    int result = real(fds, nfds, timeout);
    if (result < 0 && errno == EINTR && nfds == 1 && isatty(fds[0].fd)) {
        fds[0].revents = 0;
        return 0;
    }
    return result;
}
