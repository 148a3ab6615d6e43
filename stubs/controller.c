/* Stand-in for the four-axis motion controller on a serial line. It opens a pseudo-terminal,
   links it at the path in its first argument (default /dev/ttyUSB0), prints every command line
   it receives, and acts on it: slots are space-separated, "gg" is an empty slot, J<axis><speed>
   runs an axis at speed counts per second, S<axis> stops it, G<axis><position> sets its
   position, Z<axis> sets it to 0 and A<axis><accel> is kept. After every command line, and every
   100 ms while an axis moves, it writes "P0<p0>,P1<p1>,P2<p2>,P3<p3>\n". Every line typed on its
   standard input goes to the port unchanged. SIGINT or SIGTERM removes the link and ends it. */
#define _XOPEN_SOURCE 700
#define _DEFAULT_SOURCE
#include <errno.h>
#include <fcntl.h>
#include <math.h>
#include <poll.h>
#include <signal.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <termios.h>
#include <time.h>
#include <unistd.h>

#define AXES 4

static double position[AXES];
static long speed[AXES], accel[AXES];
static volatile sig_atomic_t stopping;

static void on_signal(int sig)
{
    (void)sig;
    stopping = 1;
}

static double now(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return ts.tv_sec + ts.tv_nsec / 1e9;
}

/* Moves every running axis on to the present moment. */
static void move(double *last)
{
    double t = now();
    int a;
    for (a = 0; a < AXES; a++)
        position[a] += speed[a] * (t - *last);
    *last = t;
}

static int moving(void)
{
    int a;
    for (a = 0; a < AXES; a++)
        if (speed[a] != 0)
            return 1;
    return 0;
}

/* Writes without blocking: while no program reads the port, a report that does not fit is dropped. */
static void report(int master)
{
    char line[128];
    int n = snprintf(line, sizeof line, "P0%.0f,P1%.0f,P2%.0f,P3%.0f\n",
                     round(position[0]), round(position[1]), round(position[2]), round(position[3]));
    if (write(master, line, n) < 0 && errno != EAGAIN)
        perror("controller: write");
}

static void command(char *line)
{
    char *slot, *rest;
    for (slot = strtok_r(line, " ", &rest); slot; slot = strtok_r(NULL, " ", &rest)) {
        int a = slot[1] - '0';
        if (strcmp(slot, "gg") == 0 || a < 0 || a >= AXES)
            continue;
        switch (slot[0]) {
        case 'J': speed[a] = strtol(slot + 2, NULL, 10); break;
        case 'S': speed[a] = 0; break;
        case 'G': position[a] = strtol(slot + 2, NULL, 10); break;
        case 'Z': position[a] = 0; break;
        case 'A': accel[a] = strtol(slot + 2, NULL, 10); break;
        }
    }
}

int main(int argc, char **argv)
{
    const char *link_path = argc > 1 ? argv[1] : "/dev/ttyUSB0";
    char received[4096], typed[4096];
    size_t used = 0;
    int master, slave, typing = 1;
    double last = now(), reported = last;
    struct termios raw;
    struct sigaction sa;

    memset(&sa, 0, sizeof sa);
    sa.sa_handler = on_signal;
    sigaction(SIGINT, &sa, NULL);
    sigaction(SIGTERM, &sa, NULL);
    signal(SIGPIPE, SIG_IGN);

    master = posix_openpt(O_RDWR | O_NOCTTY | O_NONBLOCK);
    if (master < 0 || grantpt(master) != 0 || unlockpt(master) != 0) {
        perror("controller: pty");
        return 1;
    }
    /* Holding the slave open keeps the master readable while no program has the port open, and
       raw mode keeps the line from echoing reports back. */
    slave = open(ptsname(master), O_RDWR | O_NOCTTY);
    if (slave < 0 || tcgetattr(slave, &raw) != 0) {
        perror("controller: pty slave");
        return 1;
    }
    cfmakeraw(&raw);
    tcsetattr(slave, TCSANOW, &raw);
    if (symlink(ptsname(master), link_path) != 0) {
        perror(link_path);
        return 1;
    }
    fprintf(stderr, "controller: %s -> %s\n", link_path, ptsname(master));

    while (!stopping) {
        struct pollfd fds[2] = { { master, POLLIN, 0 }, { 0, POLLIN, 0 } };
        int ready = poll(fds, typing ? 2 : 1, 100);
        if (ready < 0 && errno != EINTR)
            break;
        move(&last);
        if (ready > 0 && (fds[0].revents & POLLIN)) {
            ssize_t n = read(master, received + used, sizeof received - 1 - used);
            char *end;
            if (n > 0)
                used += n;
            received[used] = '\0';
            while ((end = strchr(received, '\n')) != NULL) {
                *end = '\0';
                if (end > received && end[-1] == '\r')
                    end[-1] = '\0';
                printf("%s\n", received);
                fflush(stdout);
                command(received);
                report(master);
                reported = last;
                used -= end + 1 - received;
                memmove(received, end + 1, used + 1);
            }
            if (used == sizeof received - 1)
                used = 0;
        }
        if (typing && ready > 0 && (fds[1].revents & (POLLIN | POLLHUP))) {
            ssize_t n = read(0, typed, sizeof typed);
            if (n <= 0)
                typing = 0;
            else if (write(master, typed, n) < 0 && errno != EAGAIN)
                perror("controller: write");
        }
        if (moving() && last - reported >= 0.1) {
            report(master);
            reported = last;
        }
    }
    unlink(link_path);
    return 0;
}
