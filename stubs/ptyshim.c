/* Stand-in for the modem lines a pseudo-terminal lacks. Mono's SerialPort.Open sets DTR and RTS
 * through the modem-line ioctls (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC), which fail on a pty
 * with "Inappropriate ioctl for device". Preloaded (LD_PRELOAD) into the program, this lets those
 * four succeed on a pty, as if the lines were set, and leaves every other call alone. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <unistd.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)
        && ttyname(fd) && strncmp(ttyname(fd), "/dev/pts/", 9) == 0) {
        if (request == TIOCMGET)
            *(int *)arg = TIOCM_DTR | TIOCM_RTS;
        return 0;
    }
    return result;
}
