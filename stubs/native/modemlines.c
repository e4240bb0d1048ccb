/*
 * Stand-in for the modem control lines (DTR, RTS) of a serial port, for running this
 * program under Mono on Linux with pseudo-terminals in place of COM ports. Loaded with
 * LD_PRELOAD: Mono's SerialPort asks for the lines with ioctl TIOCMGET/TIOCMSET/TIOCMBIS/
 * TIOCMBIC, which a pseudo-terminal refuses (ENOTTY). For pseudo-terminals these calls are
 * answered here from a process-wide table keyed by the device; all else goes to the real
 * ioctl. If PTY_MODEM_LOG names a file, each change of DTR/RTS is appended to it as
 * "/dev/pts/N DTR=0|1 RTS=0|1".
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <pthread.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>
#include <unistd.h>

static struct { dev_t dev; int bits; } lines[64];
static int nlines;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

static int is_pty(int fd, dev_t *dev)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    unsigned maj = major(st.st_rdev);
    *dev = st.st_rdev;
    /* Unix98 pty slaves (/dev/pts/N) and the master multiplexer /dev/ptmx. */
    return (maj >= 136 && maj <= 143) || st.st_rdev == makedev(5, 2);
}

static int modem(int fd, dev_t dev, unsigned long req, int *arg)
{
    pthread_mutex_lock(&lock);
    int i = 0;
    while (i < nlines && lines[i].dev != dev)
        i++;
    if (i == nlines) {
        if (nlines == (int)(sizeof lines / sizeof lines[0])) {
            pthread_mutex_unlock(&lock);
            errno = ENOMEM;
            return -1;
        }
        lines[nlines].dev = dev;
        lines[nlines++].bits = TIOCM_DTR | TIOCM_RTS;   /* raised on open, as a UART */
    }
    int old = lines[i].bits;
    if (req == TIOCMGET)
        *arg = old;
    else if (req == TIOCMSET)
        lines[i].bits = *arg;
    else if (req == TIOCMBIS)
        lines[i].bits |= *arg;
    else
        lines[i].bits &= ~*arg;
    int now = lines[i].bits;
    pthread_mutex_unlock(&lock);

    const char *log = getenv("PTY_MODEM_LOG");
    if (log && *log && (old ^ now) & (TIOCM_DTR | TIOCM_RTS)) {
        char name[64];
        FILE *f = fopen(log, "a");
        if (f) {
            fprintf(f, "%s DTR=%d RTS=%d\n", ttyname_r(fd, name, sizeof name) ? "?" : name,
                    !!(now & TIOCM_DTR), !!(now & TIOCM_RTS));
            fclose(f);
        }
    }
    return 0;
}

int ioctl(int fd, unsigned long req, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, req);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    int r = real(fd, req, arg);
    if (r == -1 && (req == TIOCMGET || req == TIOCMSET || req == TIOCMBIS || req == TIOCMBIC)
        && (errno == ENOTTY || errno == EINVAL) && arg) {
        int saved = errno;
        dev_t dev;
        if (is_pty(fd, &dev))
            return modem(fd, dev, req, arg);
        errno = saved;
    }
    return r;
}
