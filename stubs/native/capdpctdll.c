/* Stands in for CAPDPCTDLL.dll as the monitor (004) calls it: the program registry and the shared map between
   processes, the bitmap slots behind the camera panels, JPEG, recording into .cap archives, and the folder picker.
   (005's CapEdit* calls of the same DLL are in capdpctdll_edit.c.)
   - Registry: a running program is a file exec_<version>_<revision>_<pid> in $TMPDIR/capdpctdll (or /tmp/capdpctdll);
     entries of processes that are gone do not count.
   - Shared map: POSIX shared memory /capdpctdll_map; a program that opens it with version 0 (the controller's pair
     0,3) is side 0, every other program side 1; Send/heartbeat write the caller's side, Recv reads the other side.
   - Start request (CmdDate_Get): the number the controller put after the program on its command line, 0 when none.
   - Slots 0..6 hold 24-bit pictures; BitDispWindSet gives a slot its window (004: the six panels, Form2 for slot 6),
     where BitMapDisplay shows the slot's picture (with BitMapChange's colours) stretched as the control's
     BackgroundImage; BitMapCopy into slot 6 shows the copy in its window (the enlarged view) at once.
   - Archives: JpgWrtLib/JpgSetLib append a record to CAPSAV<n>_<yyyymmdd>_<hh>00.cap in the given folder, in the
     format of capfile.h (date-time of recording, JPEG size, the JPEG file). The descriptor text is not stored.
   - Playback (004's Form4): DspLibInf finds a channel's archives in a folder (how many, the newest by its name and
     its record count), DspJpgInf counts the records of one, DspJpgLib decodes one record and shows it in a window
     (control_show_dib), its date in the window JpgDispInit gave. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>
#include <dirent.h>
#include <fcntl.h>
#include <signal.h>
#include <unistd.h>
#include <pthread.h>
#include <sys/mman.h>
#include <sys/stat.h>
#include "common.h"
#include "capfile.h"

#define NSLOT 7

static dib24 slot[NSLOT];
static unsigned char *slot_jpg[NSLOT];   /* the JPEG file a slot was loaded from */
static long slot_jpglen[NSLOT];

/* ---- registry ---- */

static const char *reg_dir(void)
{
    static char d[512];
    const char *t = getenv("TMPDIR");
    snprintf(d, sizeof d, "%s/capdpctdll", t && *t ? t : "/tmp");
    mkdir(d, 0777);
    return d;
}

int Dll_Start_Rtn(void) { reg_dir(); return 1; }
int Dll_End_Rtn(void) { return 1; }

int StartExec_Set(int version, int revision)
{
    char p[600];
    FILE *f;
    snprintf(p, sizeof p, "%s/exec_%d_%d_%d", reg_dir(), version, revision, (int)getpid());
    if (!(f = fopen(p, "w"))) return 0;
    fclose(f);
    return 1;
}

/* non-zero when a live process registered this version pair */
int Get_Exec_Mode(int version, int revision)
{
    char pre[64], p[1024];
    struct dirent *e;
    int n = 0, pid;
    DIR *d = opendir(reg_dir());
    if (!d) return 0;
    snprintf(pre, sizeof pre, "exec_%d_%d_", version, revision);
    while ((e = readdir(d)) != NULL) {
        if (strncmp(e->d_name, pre, strlen(pre))) continue;
        pid = atoi(e->d_name + strlen(pre));
        if (pid > 0 && kill(pid, 0) == 0) n++;
        else { snprintf(p, sizeof p, "%s/%s", reg_dir(), e->d_name); unlink(p); }
    }
    closedir(d);
    return n;
}

/* removes what this process registered */
int EndExec_Set(void)
{
    char suf[32], p[1024];
    struct dirent *e;
    size_t l;
    DIR *d = opendir(reg_dir());
    if (!d) return 0;
    l = snprintf(suf, sizeof suf, "_%d", (int)getpid());
    while ((e = readdir(d)) != NULL) {
        size_t n = strlen(e->d_name);
        if (strncmp(e->d_name, "exec_", 5) || n < l || strcmp(e->d_name + n - l, suf)) continue;
        snprintf(p, sizeof p, "%s/%s", reg_dir(), e->d_name);
        unlink(p);
    }
    closedir(d);
    return 1;
}

/* the number after the program's .exe on the command line */
int CmdDate_Get(void)
{
    char buf[8192], *a, *end;
    int after = 0;
    FILE *f = fopen("/proc/self/cmdline", "rb");
    size_t n;
    if (!f) return 0;
    n = fread(buf, 1, sizeof buf - 1, f);
    fclose(f);
    buf[n] = 0;
    for (a = buf; a < buf + n; a += strlen(a) + 1) {
        size_t l = strlen(a);
        if (after) { long v = strtol(a, &end, 10); return *a && !*end ? (int)v : 0; }
        after = l > 4 && !strcasecmp(a + l - 4, ".exe");
    }
    return 0;
}

/* ---- shared map ---- */

#define MAPNO 32
struct shmap { int bin[8][MAPNO]; int mbox[2][MAPNO]; int hels[2][MAPNO]; };
static struct shmap *map;
static int side;

int Mapview_Open(int version, int revision)
{
    int fd;
    if (map) return 0;
    fd = shm_open("/capdpctdll_map", O_RDWR | O_CREAT, 0666);
    if (fd < 0) return 1;
    if (ftruncate(fd, sizeof *map) == 0) map = mmap(NULL, sizeof *map, PROT_READ | PROT_WRITE, MAP_SHARED, fd, 0);
    close(fd);
    if (map == MAP_FAILED) map = NULL;
    side = version != 0;
    return map ? 0 : 1;
}

int DspHelsEnd(void);

int Mapview_Close(int version, int revision)
{
    DspHelsEnd();
    if (map) munmap(map, sizeof *map);
    map = NULL;
    return 0;
}

#define MAPOK(no) (map && (no) >= 0 && (no) < MAPNO)

int OpenMap_SetBin(int typ, int no, int dt)
{
    if (!MAPOK(no) || typ < 0 || typ >= 8) return 0;
    map->bin[typ][no] = dt;
    return 1;
}

int OpenMap_GetBin(int typ, int no) { return MAPOK(no) && typ >= 0 && typ < 8 ? map->bin[typ][no] : 0; }
int OpenMap_Send(int no, int dt) { if (!MAPOK(no)) return 0; map->mbox[side][no] = dt; return 1; }
int OpenMap_Recv(int no) { return MAPOK(no) ? map->mbox[!side][no] : 0; }

/* the other side's heartbeat since the last call (3 = alive), 0 when none came */
int OpenMap_HelsRecv(int no)
{
    int v;
    if (!MAPOK(no)) return 0;
    v = map->hels[!side][no];
    map->hels[!side][no] = 0;
    return v;
}

/* the display's heartbeat: 3 into its side of the map every second until DspHelsEnd */
static pthread_t hels_thread;
static volatile int hels_no = -1;

static void *hels_run(void *arg)
{
    while (hels_no >= 0 && MAPOK(hels_no)) { map->hels[side][hels_no] = 3; sleep(1); }
    return NULL;
}

int DspHelsGo(int no)
{
    if (!MAPOK(no) || hels_no >= 0) return 0;
    hels_no = no;
    if (pthread_create(&hels_thread, NULL, hels_run, NULL)) { hels_no = -1; return 0; }
    return 1;
}

int DspHelsEnd(void)
{
    if (hels_no < 0) return 0;
    hels_no = -1;
    pthread_join(hels_thread, NULL);
    return 1;
}

/* ---- display windows: a slot's picture is shown in the window set for it ---- */

static intptr_t slot_wnd[NSLOT];

int BitDispInit(int hwnd) { return 1; }
int BitDispEnd(void) { return 1; }

int BitDispWindSet(int no, int hwnd)
{
    if (no < 0 || no >= NSLOT) return 0;
    slot_wnd[no] = hwnd;
    return 1;
}

int BitDispWindReset(int no)
{
    if (no < 0 || no >= NSLOT) return 0;
    slot_wnd[no] = 0;
    return 1;
}

/* 0 when the slot holds no picture or could not be shown; a slot without a window shows nothing */
int BitMapDisplay(int no)
{
    if (no < 0 || no >= NSLOT || !slot[no].px) return 0;
    return !slot_wnd[no] || control_show_dib(slot_wnd[no], &slot[no]) == 0;
}

/* ---- bitmap slots ---- */

static void slot_set(int no, dib24 *img, unsigned char *jpg, long jpglen)
{
    dib_free(&slot[no]);
    free(slot_jpg[no]);
    slot[no] = *img;
    slot_jpg[no] = jpg;
    slot_jpglen[no] = jpglen;
}

int get_bitmapfmt(const char *bmpfnm, unsigned char *bfmt)
{
    return bmp_info_header(bmpfnm, bfmt) == 0;
}

int BitMapSetMemry(int no, const char *fname)
{
    dib24 img;
    if (no < 0 || no >= NSLOT || bmp_read(fname, &img)) return 0;
    slot_set(no, &img, NULL, 0);
    return 1;
}

typedef struct { int jpgsize, bmpwith, bmphigh, bmpsize; } JPEGFMT_INF;

int JpegFileSetMemory(int no, const char *fname, JPEGFMT_INF *inf)
{
    unsigned char *buf;
    long n;
    dib24 img;
    if (no < 0 || no >= NSLOT || (n = file_read_all(fname, &buf)) < 0) return 0;
    if (jpeg_decode(buf, n, &img)) { free(buf); return 0; }
    slot_set(no, &img, buf, n);
    inf->jpgsize = (int)n;
    inf->bmpwith = img.w;
    inf->bmphigh = img.h;
    inf->bmpsize = dib_stride(img.w) * img.h;
    return 1;
}

/* brightness and red/green/blue levels 0..20; 10 leaves a value as it is, each step moves it by 255/20 */
int BitMapChange(int no, int col, int rcol, int gcol, int bcol)
{
    int add[3], x, y, c, v;
    dib24 *d;
    if (no < 0 || no >= NSLOT || !slot[no].px) return 0;
    d = &slot[no];
    add[0] = (col - 10 + bcol - 10) * 255 / 20;   /* DIB order: blue, green, red */
    add[1] = (col - 10 + gcol - 10) * 255 / 20;
    add[2] = (col - 10 + rcol - 10) * 255 / 20;
    for (y = 0; y < d->h; y++) {
        unsigned char *p = d->px + (long)dib_stride(d->w) * y;
        for (x = 0; x < d->w; x++)
            for (c = 0; c < 3; c++) {
                v = p[3 * x + c] + add[c];
                p[3 * x + c] = v < 0 ? 0 : v > 255 ? 255 : v;
            }
    }
    return 1;
}

int BitMapCopy(int inno, int otno)
{
    dib24 img;
    unsigned char *jpg = NULL;
    size_t size;
    if (inno < 0 || inno >= NSLOT || otno < 0 || otno >= NSLOT || !slot[inno].px) return 0;
    if (inno == otno) return 1;
    size = (size_t)dib_stride(slot[inno].w) * slot[inno].h;
    if (dib_alloc(&img, slot[inno].w, slot[inno].h)) return 0;
    memcpy(img.px, slot[inno].px, size);
    if (slot_jpg[inno] && (jpg = malloc(slot_jpglen[inno]))) memcpy(jpg, slot_jpg[inno], slot_jpglen[inno]);
    slot_set(otno, &img, jpg, jpg ? slot_jpglen[inno] : 0);
    if (otno == 6) BitMapDisplay(6);   /* the enlarged view: the monitor calls no BitMapDisplay(6) */
    return 1;
}

/* ---- recording ---- */

static int cap_append(const char *jpgdir, int libno, const unsigned char *jpg, long len)
{
    char dir[4096], p[4200], date[CAP_DATE_LEN + 1];
    time_t t = time(NULL);
    struct tm tm;
    size_t l;
    FILE *f;
    int ok;
    localtime_r(&t, &tm);
    unix_path(dir, jpgdir, sizeof dir);
    l = strlen(dir);
    snprintf(p, sizeof p, "%s%sCAPSAV%d_%04d%02d%02d_%02d00.cap", dir, l && dir[l - 1] != '/' ? "/" : "", libno,
             tm.tm_year + 1900, tm.tm_mon + 1, tm.tm_mday, tm.tm_hour);
    strftime(date, sizeof date, "%Y/%m/%d %H:%M:%S", &tm);
    if (!(f = fopen(p, "ab"))) return 0;
    ok = cap_write_rec(f, date, jpg, len);
    return fclose(f) == 0 && ok;
}

/* records slot libno encoded as JPEG */
int JpgWrtLib(const char *jpgdir, int libno, const char *ascdate)
{
    unsigned char *buf;
    long n;
    int ok;
    if (libno < 0 || libno >= NSLOT || !slot[libno].px || (n = jpeg_encode(&slot[libno], CAP_JPEG_QUALITY, &buf)) <= 0) return 0;
    ok = cap_append(jpgdir, libno, buf, n);
    free(buf);
    return ok;
}

/* records the JPEG file slot libno was loaded from */
int JpgSetLib(const char *jpgdir, int libno, const char *ascdate)
{
    if (libno < 0 || libno >= NSLOT || !slot_jpg[libno]) return 0;
    return cap_append(jpgdir, libno, slot_jpg[libno], slot_jpglen[libno]);
}

/* ---- playback of the archives (004's Form4) ---- */

typedef struct { int fken, dken; char fnm[64]; } JPEGLIB_INF;

static intptr_t jpg_datewnd;   /* the window that gets the date of the record DspJpgLib shows */

/* hWnd1: the playback window; hWnd2: the window whose text becomes the date of each record shown (0 = none) */
int JpgDispInit(int hWnd1, int hWnd2) { jpg_datewnd = hWnd2; return 1; }
int JpgDispEnd(void) { jpg_datewnd = 0; return 1; }

/* the records of archive dir\name (a record cut short, still being written, does not count); the count, <0 when
   unreadable; frame 1.. also gives that record's offset in *at (left alone when there is no such record) */
static int cap_records(const char *dir, const char *name, int frame, unsigned char **buf, long *at)
{
    char p[4096];
    long n, o = 0;
    int k = 0;
    cap_path(p, sizeof p, dir, name);
    if ((n = file_read_all(p, buf)) < 0) return -1;
    while (n - o >= CAP_HDR_LEN) {
        uint32_t sz = cap_rec_size(*buf + o);
        if (sz > (uint32_t)(n - o - CAP_HDR_LEN)) break;
        if (++k == frame) *at = o;
        o += CAP_HDR_LEN + sz;
    }
    return k;
}

/* channel libno's archives in libdir: how many (fken), the newest one's name (fnm) and its record count (dken);
   0 when it has none */
int DspLibInf(const char *libdir, int libno, JPEGLIB_INF *inf)
{
    char d[4096], pre[32];
    struct dirent *e;
    unsigned char *buf;
    DIR *dp;
    long at;
    int k;
    unix_path(d, libdir, sizeof d);
    snprintf(pre, sizeof pre, "CAPSAV%d_", libno);
    inf->fken = inf->dken = 0;
    inf->fnm[0] = 0;
    if (!(dp = opendir(d))) return 0;
    while ((e = readdir(dp)) != NULL) {
        size_t l = strlen(e->d_name);
        if (strncmp(e->d_name, pre, strlen(pre)) || l < 4 || strcmp(e->d_name + l - 4, ".cap") || l >= sizeof inf->fnm)
            continue;
        inf->fken++;
        if (strcmp(e->d_name, inf->fnm) > 0) strcpy(inf->fnm, e->d_name);   /* the name holds the date and hour */
    }
    closedir(dp);
    if (!inf->fken || (k = cap_records(libdir, inf->fnm, 0, &buf, &at)) < 0) return 0;
    free(buf);
    inf->dken = k;
    return 1;
}

/* the record count (dken) of archive libnm in libdir; 0 when unreadable */
int DspJpgInf(const char *libdir, const char *libnm, JPEGLIB_INF *inf)
{
    unsigned char *buf;
    long at;
    int k = cap_records(libdir, libnm, 0, &buf, &at);
    if (k < 0) return 0;
    free(buf);
    inf->dken = k;
    return 1;
}

/* shows record frame (1 = first) of archive jpgdir\jpglib in window OtWnd, its date in JpgDispInit's date window;
   typ is not used */
int DspJpgLib(int typ, const char *jpgdir, const char *jpglib, int frame, int OtWnd)
{
    unsigned char *buf;
    char date[CAP_DATE_LEN + 1];
    long at = -1;
    dib24 img;
    int ok;
    if (cap_records(jpgdir, jpglib, frame, &buf, &at) < 0) return 0;
    ok = at >= 0;
    if (ok) {
        ok = !jpeg_decode(buf + at + CAP_HDR_LEN, cap_rec_size(buf + at), &img);
        memcpy(date, buf + at, CAP_DATE_LEN);
        date[CAP_DATE_LEN] = 0;
    }
    free(buf);
    if (!ok) return 0;
    ok = control_show_dib(OtWnd, &img) == 0;
    dib_free(&img);
    if (ok && jpg_datewnd) control_set_text(jpg_datewnd, date);
    return ok;
}

/* ---- folder picker: the chosen file's path (with '\' as the program writes paths) into the window hwnd ---- */

int GetDirName(const char *inidir, const char *fnm, const char *flt, int wnd)
{
    return pick_file_into(inidir, fnm, flt, wnd);
}
