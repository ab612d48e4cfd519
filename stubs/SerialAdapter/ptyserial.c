/* Stand-in for a USB serial adapter's modem lines (DTR, RTS, ...), loaded with LD_PRELOAD.
 * Mono's SerialPort sets and reads those lines with the TIOCMGET, TIOCMBIS and TIOCMBIC ioctls,
 * which a pseudo-terminal refuses with ENOTTY. On a pseudo-terminal only, this library keeps the
 * lines itself so that those three calls succeed; every other call goes to the C library as is. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

#define MAX_FD 1024

static int modem_lines[MAX_FD];

static int is_pseudo_terminal(int fd)
{
    struct stat st;
    /* Unix98 pseudo-terminal slaves have the majors 136 to 143. */
    return fstat(fd, &st) == 0 && S_ISCHR(st.st_mode) &&
           major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143;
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
    if (result == -1 && errno == ENOTTY && fd >= 0 && fd < MAX_FD &&
        (request == TIOCMGET || request == TIOCMBIS || request == TIOCMBIC) &&
        is_pseudo_terminal(fd)) {
        if (request == TIOCMGET)
            *(int *)arg = modem_lines[fd];
        else if (request == TIOCMBIS)
            modem_lines[fd] |= *(int *)arg;
        else
            modem_lines[fd] &= ~*(int *)arg;
        return 0;
    }
    return result;
}
