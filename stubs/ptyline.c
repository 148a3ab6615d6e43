/* Stand-in for a serial line's modem-control signals on a pseudo-terminal, built as
   libptyline.so and loaded with LD_PRELOAD. A pty has no modem lines, so Linux refuses
   TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC on it and Mono's SerialPort.Open fails. Here those
   four succeed on a pty, TIOCMGET reporting no line set; every other ioctl passes through. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

/* Linux gives UNIX98 pty slaves majors 136 to 143 and the multiplexer /dev/ptmx major 5, minor 2. */
static int is_pty(int fd)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    return (major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143)
        || (major(st.st_rdev) == 5 && minor(st.st_rdev) == 2);
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list ap;
    void *arg;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if ((request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)
        && is_pty(fd)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    return real_ioctl(fd, request, arg);
}
