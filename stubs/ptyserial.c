/* Stand-in for the modem lines of a serial device, loaded with LD_PRELOAD so that Mono's SerialPort
   opens a pseudo-terminal such as the Arduino stand-in: Mono asks for the lines with TIOCMGET,
   which current kernels refuse on a pseudo-terminal (ENOTTY). This ioctl answers that call there
   with no line set, and passes every other call on. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <unistd.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*next_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *argument = va_arg(args, void *);
    va_end(args);

    char *name = request == TIOCMGET ? ttyname(fd) : NULL;
    if (name != NULL && strncmp(name, "/dev/pts/", 9) == 0) {
        *(int *)argument = 0;
        return 0;
    }
    if (next_ioctl == NULL)
        next_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    return next_ioctl(fd, request, argument);
}
