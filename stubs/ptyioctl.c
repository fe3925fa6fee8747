/* Preload for running the program against the tuner stand-in: Mono's SerialPort.Open sets DTR and
   RTS with TIOCMGET and TIOCMSET, which a pseudo-terminal refuses with ENOTTY. This ioctl passes
   every call on to the real one and lets just those two succeed there, with no line set.
   Build: gcc -shared -fPIC -o ptyioctl.so ptyioctl.c -ldl; use with LD_PRELOAD. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    void *argument;
    int result;

    va_start(args, request);
    argument = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, argument);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET)
            *(int *)argument = 0;
        return 0;
    }
    return result;
}
