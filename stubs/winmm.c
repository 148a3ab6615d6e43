/* Stand-in for the Windows multimedia timer (winmm.dll) on Linux, built as libwinmm.so, which
   Mono loads for "winmm.dll". timeSetEvent starts a thread that calls the callback every delay
   ms (once without TIME_PERIODIC); timeKillEvent stops it without waiting for a callback that
   is running, since that callback may itself be waiting for the thread that kills it. */
#include <errno.h>
#include <pthread.h>
#include <stdlib.h>
#include <time.h>

#define TIME_PERIODIC 1
#define TIMERR_NOCANDO 97

typedef int (*TimerCallback)(int id, int msg, int user, int dw1, int dw2);

struct timer {
    int id, delay, user, periodic;
    TimerCallback callback;
    struct timer *next;
};

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static struct timer *running;
static int last_id;

/* Takes the timer out of the running list; returns 0 when it was no longer there. */
static int take_out(struct timer *t)
{
    struct timer **p;
    for (p = &running; *p; p = &(*p)->next)
        if (*p == t) {
            *p = t->next;
            return 1;
        }
    return 0;
}

static int is_running(struct timer *t)
{
    struct timer *r;
    for (r = running; r; r = r->next)
        if (r == t)
            return 1;
    return 0;
}

static void *run(void *arg)
{
    struct timer *t = arg;
    struct timespec due;
    int go = 1;

    clock_gettime(CLOCK_MONOTONIC, &due);
    while (go) {
        due.tv_nsec += (long)t->delay * 1000000L;
        due.tv_sec += due.tv_nsec / 1000000000L;
        due.tv_nsec %= 1000000000L;
        while (clock_nanosleep(CLOCK_MONOTONIC, TIMER_ABSTIME, &due, NULL) == EINTR)
            ;
        pthread_mutex_lock(&lock);
        go = t->periodic ? is_running(t) : take_out(t);
        pthread_mutex_unlock(&lock);
        if (!go)
            break;
        t->callback(t->id, 0, t->user, 0, 0);
        go = t->periodic;
    }
    free(t);
    return NULL;
}

int timeSetEvent(int delay, int resolution, TimerCallback callback, int user, int flags)
{
    struct timer *t = calloc(1, sizeof *t);
    pthread_t thread;
    pthread_attr_t attr;
    int id;

    (void)resolution;
    if (!t || !callback || delay <= 0) {
        free(t);
        return 0;
    }
    t->delay = delay;
    t->user = user;
    t->periodic = (flags & TIME_PERIODIC) != 0;
    t->callback = callback;
    pthread_mutex_lock(&lock);
    id = t->id = ++last_id;
    t->next = running;
    running = t;
    pthread_attr_init(&attr);
    pthread_attr_setdetachstate(&attr, PTHREAD_CREATE_DETACHED);
    if (pthread_create(&thread, &attr, run, t) != 0) {
        take_out(t);
        free(t);
        id = 0;
    }
    pthread_attr_destroy(&attr);
    pthread_mutex_unlock(&lock);
    return id;
}

int timeKillEvent(int id)
{
    struct timer *t;
    int found = 0;

    pthread_mutex_lock(&lock);
    for (t = running; t; t = t->next)
        if (t->id == id) {
            found = take_out(t);
            break;
        }
    pthread_mutex_unlock(&lock);
    return found ? 0 : TIMERR_NOCANDO;
}
