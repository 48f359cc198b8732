/* Stand-in for the modem-control lines (RTS, DTR, CTS, ...) of the board's serial port.
   The board stand-in (stubs/board) is a pseudo-terminal, which refuses the modem-control
   ioctls that Mono's SerialPort.Open makes ("Inappropriate ioctl for device"), so the port
   would never open. Loaded with LD_PRELOAD (stubs/host builds and loads it), this ioctl
   answers TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC for a terminal that refuses them, keeping
   the lines' state, and passes every other call on to the C library. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int modem_lines = TIOCM_DSR | TIOCM_CTS | TIOCM_CD;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*next_ioctl)(int, unsigned long, void *);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!next_ioctl)
        next_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = next_ioctl(fd, request, arg);
    if (result == 0 || errno != ENOTTY || !isatty(fd))
        return result;
    switch (request) {
    case TIOCMGET: *(int *)arg = modem_lines; return 0;
    case TIOCMSET: modem_lines = *(int *)arg; return 0;
    case TIOCMBIS: modem_lines |= *(int *)arg; return 0;
    case TIOCMBIC: modem_lines &= ~*(int *)arg; return 0;
    }
    return result;
}
