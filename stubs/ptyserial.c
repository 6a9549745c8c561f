/* Stand-in for what a pseudo-terminal lacks of the Arduino's serial line, loaded with LD_PRELOAD so
   that Mono's SerialPort drives the Arduino stand-in as it would the device. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <termios.h>
#include <unistd.h>

static int is_pseudo_terminal(int fd)
{
    char *name = ttyname(fd);
    return name != NULL && strncmp(name, "/dev/pts/", 9) == 0;
}

/* Mono asks for the modem lines with TIOCMGET when it opens the port, which current kernels refuse
   on a pseudo-terminal (ENOTTY): there this answers with no line set. Every other call passes on. */
int ioctl(int fd, unsigned long request, ...)
{
    static int (*next_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *argument = va_arg(args, void *);
    va_end(args);

    if (request == TIOCMGET && is_pseudo_terminal(fd)) {
        *(int *)argument = 0;
        return 0;
    }
    if (next_ioctl == NULL)
        next_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    return next_ioctl(fd, request, argument);
}

/* DiscardOutBuffer empties the output queue. The Arduino's USB serial line has sent each letter by
   then, while a pseudo-terminal still holds it until the stand-in reads it, so on a pseudo-terminal
   there is nothing to discard. Every other call passes on. */
int tcflush(int fd, int queue_selector)
{
    static int (*next_tcflush)(int, int);
    if (queue_selector == TCOFLUSH && is_pseudo_terminal(fd))
        return 0;
    if (next_tcflush == NULL)
        next_tcflush = (int (*)(int, int))dlsym(RTLD_NEXT, "tcflush");
    return next_tcflush(fd, queue_selector);
}
