/* Stands in for VBNETDLL.dll as the monitor (004) calls it: watching the camera folders.
   ChkInitStart(n) readies channel n (0..5), ChkStart(n, folder) watches folder\cap.ctl, and Dir_Chg_mEvnt blocks,
   polling the watched cap.ctl files every 100 ms, until one of them is written (its time, size or inode differs from
   what was last seen) and returns that channel + 1; after a second without a change it returns 7 (the caller's loop
   calls again, and the runtime can stop the thread between calls). It returns 0 once no channel is readied any more
   (ChkInitEnd of all of them, or CAPDSP_Term), so the caller's watch thread ends. */
#include <stdio.h>
#include <string.h>
#include <errno.h>
#include <time.h>
#include <pthread.h>
#include <sys/stat.h>
#include "common.h"

#define NCH 6

static struct ch {
    int ready, watching;
    char ctl[4096];
    struct stat seen;     /* cap.ctl as last seen (st_ino 0: missing) */
} ch[NCH];
static int epoch;         /* counts the times watching ended */
static pthread_mutex_t mu = PTHREAD_MUTEX_INITIALIZER;
static pthread_cond_t cv = PTHREAD_COND_INITIALIZER;

static void look(struct ch *c, struct stat *st)
{
    if (stat(c->ctl, st)) memset(st, 0, sizeof *st);
}

static int same(const struct stat *a, const struct stat *b)
{
    return a->st_ino == b->st_ino && a->st_size == b->st_size && a->st_mtim.tv_sec == b->st_mtim.tv_sec
        && a->st_mtim.tv_nsec == b->st_mtim.tv_nsec;
}

static int any_ready(void)
{
    int i;
    for (i = 0; i < NCH; i++) if (ch[i].ready) return 1;
    return 0;
}

static void end_if_idle(void)
{
    if (!any_ready()) { epoch++; pthread_cond_broadcast(&cv); }
}

int CAPDSP_Init(void) { return 1; }

int CAPDSP_Term(void)
{
    pthread_mutex_lock(&mu);
    memset(ch, 0, sizeof ch);
    end_if_idle();
    pthread_mutex_unlock(&mu);
    return 1;
}

int ChkInitStart(int typ)
{
    if (typ < 0 || typ >= NCH) return 0;
    pthread_mutex_lock(&mu);
    ch[typ].ready = 1;
    pthread_mutex_unlock(&mu);
    return typ + 1;
}

int ChkInitEnd(int typ)
{
    if (typ < 0 || typ >= NCH) return 0;
    pthread_mutex_lock(&mu);
    ch[typ].ready = ch[typ].watching = 0;
    end_if_idle();
    pthread_mutex_unlock(&mu);
    return 1;
}

int ChkStart(int typ, const char *nm)
{
    char dir[4000];
    struct stat st;
    size_t l;
    if (typ < 0 || typ >= NCH || !nm) return 0;
    unix_path(dir, nm, sizeof dir);
    if (stat(dir, &st) || !S_ISDIR(st.st_mode)) return 0;
    l = strlen(dir);
    pthread_mutex_lock(&mu);
    snprintf(ch[typ].ctl, sizeof ch[typ].ctl, "%s%scap.ctl", dir, l && dir[l - 1] == '/' ? "" : "/");
    look(&ch[typ], &ch[typ].seen);
    ch[typ].watching = 1;
    pthread_mutex_unlock(&mu);
    return 1;
}

int ChkEnd(int typ)
{
    if (typ < 0 || typ >= NCH) return 0;
    pthread_mutex_lock(&mu);
    ch[typ].watching = 0;
    pthread_mutex_unlock(&mu);
    return 1;
}

int Dir_Chg_mEvnt(void)
{
    static int next;
    struct stat st;
    struct timespec ts;
    int i, k, r = 0, my, ticks = 0;
    pthread_mutex_lock(&mu);
    my = epoch;
    while (epoch == my && any_ready()) {
        if (++ticks > 10) { r = NCH + 1; break; }
        for (k = 0; k < NCH && !r; k++) {
            i = (next + k) % NCH;
            if (!ch[i].ready || !ch[i].watching) continue;
            look(&ch[i], &st);
            if (!same(&st, &ch[i].seen)) { ch[i].seen = st; r = i + 1; next = i + 1; }
        }
        if (r) break;
        clock_gettime(CLOCK_REALTIME, &ts);
        ts.tv_nsec += 100000000;
        if (ts.tv_nsec >= 1000000000) { ts.tv_sec++; ts.tv_nsec -= 1000000000; }
        pthread_cond_timedwait(&cv, &mu, &ts);
    }
    pthread_mutex_unlock(&mu);
    return r;
}
