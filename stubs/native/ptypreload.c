/* LD_PRELOAD library for mono's SerialPort on a pseudo-terminal (the controller stand-in's port).
 * 1. Mono 6.8 reads and sets the modem lines (DTR, RTS, CTS, ...) with TIOCMGET/TIOCMSET/TIOCMBIS/
 *    TIOCMBIC when it opens a port; a pty has no modem lines and answers "Inappropriate ioctl for
 *    device", so the open fails. Those requests on a terminal that refuses them keep the line state
 *    in memory instead.
 * 2. The programs call DiscardOutBuffer right after Write. On a USB serial port under Windows the
 *    write has left by then; on a pty, flushing the output of the slave drops what the other end has
 *    not read yet, so the request is lost. Output flushes of a pty slave are therefore skipped.
 * Every other call, and every real serial port, goes to libc unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>
#include <unistd.h>

static int lines = TIOCM_CTS | TIOCM_DSR | TIOCM_CD; /* as a connected USB serial device reports */

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && (errno == ENOTTY || errno == EINVAL) && isatty(fd)) {
        int *bits = (int *)arg;
        switch (request) {
        case TIOCMGET: *bits = lines; return 0;
        case TIOCMSET: lines = *bits; return 0;
        case TIOCMBIS: lines |= *bits; return 0;
        case TIOCMBIC: lines &= ~*bits; return 0;
        }
        errno = ENOTTY;
    }
    return rc;
}

int tcflush(int fd, int queue)
{
    static int (*real_tcflush)(int, int);
    struct stat st;

    if (!real_tcflush)
        real_tcflush = (int (*)(int, int))dlsym(RTLD_NEXT, "tcflush");
    /* Unix98 pty slaves have majors 136..143 (/dev/pts/N). */
    if (queue != TCIFLUSH && fstat(fd, &st) == 0 && S_ISCHR(st.st_mode)
        && major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143) {
        if (queue == TCOFLUSH)
            return 0;
        queue = TCIFLUSH;
    }
    return real_tcflush(fd, queue);
}
