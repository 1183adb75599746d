/*
 * Stands in for: the modem lines (DTR, RTS, DSR, CTS, CD) of a serial adapter, on a pty.
 *
 * LD_PRELOAD library wrapping ioctl(). A pseudo-terminal has no modem lines and refuses
 * TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC, so Mono's SerialPort fails on it with "Inappropriate
 * ioctl for device". For those four requests on a pty slave (/dev/pts/N, device majors
 * 136-143) this answers success: DTR and RTS keep what was last set, DSR, CTS and CD read as
 * set. Every other call goes to the real ioctl.
 *
 * tcsetattr() is wrapped too: a pty keeps no character size or parity (it stays CS8 without
 * PARENB), and glibc's tcsetattr reads the settings back and fails with EINVAL when they were
 * not taken, so 7 data bits or a parity fail on a pty. On a pty such a setting is set again
 * as the pty keeps it.
 *
 * Build: gcc -shared -fPIC -o stubs/libmodemlines.so stubs/modemlines.c -ldl
 * Use:   LD_PRELOAD=/path/to/stubs/libmodemlines.so mono Modbus.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>

static int linee = TIOCM_DTR | TIOCM_RTS;

static int e_pty(int fd)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    return major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143;
}

int ioctl(int fd, unsigned long richiesta, ...)
{
    static int (*vero_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;

    va_start(ap, richiesta);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!vero_ioctl)
        vero_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    if ((richiesta == TIOCMGET || richiesta == TIOCMSET || richiesta == TIOCMBIS || richiesta == TIOCMBIC)
        && e_pty(fd)) {
        int *bit = (int *)arg;
        switch (richiesta) {
        case TIOCMGET: if (bit) *bit = linee | TIOCM_DSR | TIOCM_CTS | TIOCM_CD; break;
        case TIOCMSET: if (bit) linee = *bit & (TIOCM_DTR | TIOCM_RTS); break;
        case TIOCMBIS: if (bit) linee |= *bit & (TIOCM_DTR | TIOCM_RTS); break;
        case TIOCMBIC: if (bit) linee &= ~*bit; break;
        }
        return 0;
    }
    return vero_ioctl(fd, richiesta, arg);
}

int tcsetattr(int fd, int azione, const struct termios *t)
{
    static int (*vero_tcsetattr)(int, int, const struct termios *);
    int r;

    if (!vero_tcsetattr)
        vero_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");

    r = vero_tcsetattr(fd, azione, t);
    if (r != 0 && t && e_pty(fd)) {
        struct termios come_pty = *t;
        come_pty.c_cflag = (come_pty.c_cflag & ~(CSIZE | PARENB)) | CS8;
        r = vero_tcsetattr(fd, azione, &come_pty);
    }
    return r;
}
