/*
 * ptyshim.c: stand-in helper for the paired HC-05 Bluetooth module; not part of the program.
 *
 * The stand-in device is a pseudo-terminal pair made by socat. Mono's SerialPort.Open() sets
 * the DTR/RTS modem lines with ioctl(TIOCMGET/TIOCMSET), which a pseudo-terminal refuses
 * (ENOTTY, "Inappropriate ioctl for device"), so Open() throws. Preloaded into Mono, this
 * library answers those modem-line ioctls on a terminal that refuses them, as a real serial
 * port would, and passes every other call to the C library unchanged.
 *
 * Build: gcc -shared -fPIC -o /tmp/libptyshim.so stubs/ptyshim.c -ldl
 * Use:   LD_PRELOAD=/tmp/libptyshim.so mono test.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int lignes = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*vrai_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!vrai_ioctl)
        vrai_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    int resultat = vrai_ioctl(fd, request, arg);
    int modem = request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC;
    if (resultat == -1 && errno == ENOTTY && modem && isatty(fd)) {
        int *valeur = arg;
        if (request == TIOCMGET) *valeur = lignes;
        else if (request == TIOCMSET) lignes = *valeur;
        else if (request == TIOCMBIS) lignes |= *valeur;
        else lignes &= ~*valeur;
        errno = 0;
        return 0;
    }
    return resultat;
}
