/* Stand-in for what a pseudo-terminal lacks of a serial port. Mono's SerialPort.Open sets DTR and
 * RTS through the modem-line ioctls (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC), which fail on a pty
 * with "Inappropriate ioctl for device"; and a pty here refuses every data-bits or parity setting
 * (tcsetattr gives EINVAL), which Mono applies at once on an open port. Preloaded (LD_PRELOAD)
 * into the program, this lets those four ioctls succeed on a pty, as if the lines were set, and
 * lets a line setting that the pty refuses only for its data bits or parity succeed with the
 * rest applied, the bytes passing as they are; it leaves every other call alone. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <termios.h>
#include <unistd.h>

static int is_pty(int fd)
{
    return ttyname(fd) && strncmp(ttyname(fd), "/dev/pts/", 9) == 0;
}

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
    if (result == -1 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC) && is_pty(fd)) {
        if (request == TIOCMGET)
            *(int *)arg = TIOCM_DTR | TIOCM_RTS;
        return 0;
    }
    return result;
}

int tcsetattr(int fd, int when, const struct termios *settings)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    const tcflag_t refused = CSIZE | PARENB | PARODD | CMSPAR;
    struct termios now, taken;
    int result;

    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    result = real_tcsetattr(fd, when, settings);
    if (result == -1 && errno == EINVAL && is_pty(fd) && tcgetattr(fd, &now) == 0) {
        taken = *settings;
        taken.c_cflag = (settings->c_cflag & ~refused) | (now.c_cflag & refused);
        result = real_tcsetattr(fd, when, &taken);
    }
    return result;
}
