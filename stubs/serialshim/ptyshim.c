/*
 * ptyshim.c - LD_PRELOAD shim for running DalvaZo's serial code under Mono 6.8
 * against pseudo-terminals (socat links such as /dev/ttyUSB7) that stand in for
 * the USB weather module and temperature probe.
 *
 * Why: Mono 6.8's SerialPort.Open calls SetSignal, which reads and sets the
 * modem lines (DTR/RTS) with ioctl TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC. A
 * pseudo-terminal has no modem lines, so those calls fail with ENOTTY and
 * Open throws "Inappropriate ioctl for device". This wrapper passes every
 * ioctl to the real one and, only when one of those four fails with ENOTTY,
 * reports success instead (TIOCMGET reads back 0: no lines set).
 *
 * That failing TIOCMGET comes from SerialPort.Open (the program reads no modem
 * lines itself), so it also discards input left in the pseudo-terminal: socat
 * holds the master open, so bytes nobody read before the last close would wait
 * for the next open, where a real port starts empty.
 *
 * Build: gcc -shared -fPIC -o ptyshim.so ptyshim.c -ldl
 * Use:   LD_PRELOAD=/path/ptyshim.so mono DalvaZo.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc, saved = errno;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET ||
         request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET) {
            if (arg)
                *(int *)arg = 0;
            real_ioctl(fd, TCFLSH, TCIFLUSH);
        }
        errno = saved;
        return 0;
    }
    return rc;
}
