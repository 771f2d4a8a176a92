/* Stands in for the modem lines and the input buffer of a real serial port: Mono's SerialPort sets
   DTR and RTS when it opens a port, and a pseudo-terminal (the socat link to the instrument
   stand-in) refuses those requests. Loaded with LD_PRELOAD, this ioctl answers them as a port with
   no lines raised. A serial driver also keeps what arrives in its own buffer (ReadBufferSize), so
   BytesToRead can count a whole 11264-byte program dump; a pseudo-terminal holds 4095 bytes at
   most. So when a terminal is asked how much waits (FIONREAD), what waits is read into a buffer
   here, and read, poll, tcflush and close serve or empty that buffer first. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <string.h>
#include <termios.h>
#include <unistd.h>
#include <sys/ioctl.h>

#define GROESSE 16384
#define FDS 1024
static unsigned char puffer[FDS][GROESSE];
static int anzahl[FDS];

static int (*echt)(int, unsigned long, ...);
static ssize_t (*echt_read)(int, void *, size_t);

static void auffuellen(int fd)
{
    int n;
    while (anzahl[fd] < GROESSE && echt(fd, FIONREAD, &n) == 0 && n > 0) {
        if (n > GROESSE - anzahl[fd])
            n = GROESSE - anzahl[fd];
        ssize_t r = echt_read(fd, puffer[fd] + anzahl[fd], n);
        if (r <= 0)
            return;
        anzahl[fd] += r;
    }
}

int ioctl(int fd, unsigned long request, ...)
{
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!echt) {
        echt = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
        echt_read = (ssize_t (*)(int, void *, size_t))dlsym(RTLD_NEXT, "read");
    }
    struct termios t;
    if (request == FIONREAD && fd >= 0 && fd < FDS && echt(fd, TCGETS, &t) == 0) {
        auffuellen(fd);
        *(int *)arg = anzahl[fd];
        return 0;
    }
    int r = echt(fd, request, arg);
    if (r == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return r;
}

ssize_t read(int fd, void *buf, size_t count)
{
    if (!echt_read)
        echt_read = (ssize_t (*)(int, void *, size_t))dlsym(RTLD_NEXT, "read");
    if (fd < 0 || fd >= FDS || anzahl[fd] == 0)
        return echt_read(fd, buf, count);
    size_t n = count < (size_t)anzahl[fd] ? count : (size_t)anzahl[fd];
    memcpy(buf, puffer[fd], n);
    memmove(puffer[fd], puffer[fd] + n, anzahl[fd] - n);
    anzahl[fd] -= n;
    return n;
}

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    static int (*echt_poll)(struct pollfd *, nfds_t, int);
    if (!echt_poll)
        echt_poll = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");
    int bereit = 0;
    for (nfds_t i = 0; i < nfds; i++) {
        int wartet = fds[i].fd >= 0 && fds[i].fd < FDS && anzahl[fds[i].fd] > 0 && (fds[i].events & POLLIN);
        fds[i].revents = wartet ? POLLIN : 0;
        bereit += wartet;
    }
    return bereit ? bereit : echt_poll(fds, nfds, timeout);
}

int tcflush(int fd, int queue)
{
    static int (*echt_tcflush)(int, int);
    if (!echt_tcflush)
        echt_tcflush = (int (*)(int, int))dlsym(RTLD_NEXT, "tcflush");
    if (fd >= 0 && fd < FDS && queue != TCOFLUSH)
        anzahl[fd] = 0;
    return echt_tcflush(fd, queue);
}

int close(int fd)
{
    static int (*echt_close)(int);
    if (!echt_close)
        echt_close = (int (*)(int))dlsym(RTLD_NEXT, "close");
    if (fd >= 0 && fd < FDS)
        anzahl[fd] = 0;
    return echt_close(fd);
}
