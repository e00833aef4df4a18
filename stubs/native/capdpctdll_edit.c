/* Stands in for the editing calls of CAPDPCTDLL.dll (the capture library) that the editor 005 makes:
   CapEditOpen/GetInf/GetRecInf/BmpDsp/AddJpgRec/SetJpgRec/DelJpgRec/SetDateInf/Save/Close (one edit session
   of a .cap archive, format in capfile.h) and CapBitDateDisp (stamps the date text in a small built-in font, white
   on a black box, into a corner of the bitmap selected in a memory DC of libwin32.so). */
#define _GNU_SOURCE              /* dladdr */
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>
#include <unistd.h>
#include "capfile.h"
#include "common.h"


typedef struct {
    char date[CAP_DATE_LEN + 1];
    unsigned char *jpg;
    long size;
} caprec;

typedef struct {                 /* CAPEDITRECINF of Module1 (20 bytes) */
    int32_t recno, jpgsize;
    int16_t yy, mm, dd, h, m, s;
} capeditrecinf;

static caprec *recs;
static int nrec, caprecmax, opened;

static void session_free(void)
{
    for (int i = 0; i < nrec; i++) free(recs[i].jpg);
    free(recs);
    recs = NULL;
    nrec = caprecmax = opened = 0;
}

/* Makes room for one more record at index i (0-based) and returns it. */
static caprec *rec_insert(int i)
{
    if (nrec == caprecmax) {
        int m = caprecmax ? caprecmax * 2 : 64;
        caprec *r = realloc(recs, m * sizeof *r);
        if (!r) return NULL;
        recs = r;
        caprecmax = m;
    }
    memmove(recs + i + 1, recs + i, (nrec - i) * sizeof *recs);
    nrec++;
    memset(recs + i, 0, sizeof *recs);
    return recs + i;
}

/* Parses "yyyy/mm/dd hh:mm:ss" (trailing text ignored) into v[6]; 0 = ok. */
static int date_parse(const char *s, int v[6])
{
    if (sscanf(s, "%d/%d/%d %d:%d:%d", v, v + 1, v + 2, v + 3, v + 4, v + 5) != 6) return 1;
    if (v[1] < 1 || v[1] > 12 || v[2] < 1 || v[2] > 31 || v[3] < 0 || v[3] > 23 || v[4] < 0 || v[4] > 59 ||
        v[5] < 0 || v[5] > 59 || v[0] < 0 || v[0] > 9999) return 1;
    return 0;
}

/* The BMP file given, encoded as JPEG; size, <0 error. */
static long bmp_to_jpeg(const char *bfnm, unsigned char **jpg)
{
    char path[4096];
    dib24 img;
    unix_path(path, bfnm, sizeof path);
    if (bmp_read(path, &img)) return -1;
    long n = jpeg_encode(&img, CAP_JPEG_QUALITY, jpg);
    dib_free(&img);
    return n;
}

int CapEditClose(void)
{
    session_free();
    return 0;
}

int CapEditOpen(const char *libdir, const char *fnm)
{
    char path[4096];
    unsigned char *buf;
    session_free();
    cap_path(path, sizeof path, libdir ? libdir : "", fnm ? fnm : "");
    long n = file_read_all(path, &buf);
    if (n < 0) return 1;
    long p = 0;
    while (p < n) {
        int v[6];
        caprec *r;
        if (n - p < CAP_HDR_LEN) break;
        uint32_t sz = cap_rec_size(buf + p);
        if (sz > (uint32_t)(n - p - CAP_HDR_LEN) || !(r = rec_insert(nrec))) break;
        memcpy(r->date, buf + p, CAP_DATE_LEN);
        if (date_parse(r->date, v) || !(r->jpg = malloc(sz ? sz : 1))) { nrec--; break; }
        memcpy(r->jpg, buf + p + CAP_HDR_LEN, sz);
        r->size = sz;
        p += CAP_HDR_LEN + sz;
    }
    free(buf);
    if (p != n) {                /* not an archive of this format (or cut short) */
        session_free();
        return 2;
    }
    opened = 1;
    return 0;
}

int CapEditGetInf(void)
{
    return nrec;
}

int CapEditGetRecInf(int recno, capeditrecinf *inf)
{
    int v[6];
    if (!opened || recno < 1 || recno > nrec || !inf) return 1;
    caprec *r = recs + recno - 1;
    date_parse(r->date, v);
    inf->recno = recno;
    inf->jpgsize = (int32_t)r->size;
    inf->yy = v[0]; inf->mm = v[1]; inf->dd = v[2];
    inf->h = v[3]; inf->m = v[4]; inf->s = v[5];
    return 0;
}

/* Writes the record's picture as a BMP file in the temp folder and puts that file's path into the window dspwnd. */
int CapEditBmpDsp(int recno, int dspwnd)
{
    char path[4096];
    dib24 img;
    const char *tmp = getenv("TMPDIR");
    if (!opened || recno < 1 || recno > nrec) return 1;
    if (jpeg_decode(recs[recno - 1].jpg, recs[recno - 1].size, &img)) return 2;
    snprintf(path, sizeof path, "%s/capeditdsp%d.bmp", tmp && *tmp ? tmp : "/tmp", (int)getpid());
    int rc = bmp_write(path, &img);
    dib_free(&img);
    if (rc) return 3;
    return control_set_text(dspwnd, path) ? 4 : 0;
}

/* flg 3: first record of an empty archive; 0: insert at recno; 1: insert after recno. */
int CapEditAddJpgRec(int recno, const char *bfnm, int flg)
{
    int at;
    unsigned char *jpg;
    if (!opened) return 1;
    if (flg == 3 && nrec == 0) at = 0;
    else if ((flg == 0 || flg == 1) && recno >= 1 && recno <= nrec) at = recno - 1 + flg;
    else return 1;
    long n = bmp_to_jpeg(bfnm, &jpg);
    if (n < 0) return 2;
    caprec *r = rec_insert(at);
    if (!r) { free(jpg); return 3; }
    time_t t = time(NULL);
    strftime(r->date, sizeof r->date, "%Y/%m/%d %H:%M:%S", localtime(&t));
    r->jpg = jpg;
    r->size = n;
    return 0;
}

int CapEditSetJpgRec(int recno, const char *bfnm)
{
    unsigned char *jpg;
    if (!opened || recno < 1 || recno > nrec) return 1;
    long n = bmp_to_jpeg(bfnm, &jpg);
    if (n < 0) return 2;
    free(recs[recno - 1].jpg);
    recs[recno - 1].jpg = jpg;
    recs[recno - 1].size = n;
    return 0;
}

int CapEditDelJpgRec(int recno)
{
    if (!opened || recno < 1 || recno > nrec) return 1;
    free(recs[recno - 1].jpg);
    memmove(recs + recno - 1, recs + recno, (nrec - recno) * sizeof *recs);
    nrec--;
    return 0;
}

int CapEditSetDateInf(int recno, const char *hzk)
{
    int v[6];
    if (!opened || recno < 1 || recno > nrec || !hzk || date_parse(hzk, v)) return 1;
    snprintf(recs[recno - 1].date, sizeof recs[recno - 1].date, "%04d/%02d/%02d %02d:%02d:%02d",
             v[0], v[1], v[2], v[3], v[4], v[5]);
    return 0;
}

/* Rewrites the archive from the session (through a temporary file renamed over it). */
int CapEditSave(const char *libdir, const char *fnm)
{
    char path[4096], tmp[4200];
    if (!opened) return 1;
    cap_path(path, sizeof path, libdir ? libdir : "", fnm ? fnm : "");
    snprintf(tmp, sizeof tmp, "%s.%d.tmp", path, (int)getpid());
    FILE *f = fopen(tmp, "wb");
    if (!f) return 2;
    int ok = 1;
    for (int i = 0; i < nrec && ok; i++)
        ok = cap_write_rec(f, recs[i].date, recs[i].jpg, recs[i].size);
    if (fclose(f) || !ok || rename(tmp, path)) {
        remove(tmp);
        return 3;
    }
    return 0;
}

/* The bitmap selected in memory DC hdc. GDI objects live in libwin32.so (win32_gdi.c), another library that the
   program loads from the folder of this one: gdi_dc_pixels is looked up in the copy already loaded. */
static dib24 *dc_pixels(int hdc)
{
    static dib24 *(*fn)(int);
    Dl_info di;
    char path[4096];
    if (!fn && dladdr((void *)dc_pixels, &di) && di.dli_fname) {
        const char *sl = strrchr(di.dli_fname, '/');
        snprintf(path, sizeof path, "%.*slibwin32.so", sl ? (int)(sl - di.dli_fname + 1) : 0, di.dli_fname);
        void *lib = dlopen(path, RTLD_LAZY | RTLD_NOLOAD);
        if (lib) fn = (dib24 * (*)(int))dlsym(lib, "gdi_dc_pixels");
    }
    return fn ? fn(hdc) : NULL;
}

/* 5x7 glyphs of "0123456789/:", a row a byte from the top, bit 4 = left column. */
static const char font_chars[] = "0123456789/:";
static const unsigned char font[12][7] = {
    {14, 17, 19, 21, 25, 17, 14}, {4, 12, 4, 4, 4, 4, 14}, {14, 17, 1, 2, 4, 8, 31}, {31, 2, 4, 2, 1, 17, 14},
    {2, 6, 10, 18, 31, 2, 2}, {31, 16, 30, 1, 1, 17, 14}, {6, 8, 16, 30, 17, 17, 14}, {31, 1, 2, 4, 8, 8, 8},
    {14, 17, 17, 14, 17, 17, 14}, {14, 17, 17, 15, 1, 2, 12}, {1, 1, 2, 4, 8, 16, 16}, {0, 12, 12, 0, 12, 12, 0}};

/* Fills a w x h rectangle at x, y (from the top left) of img with grey level v, clipped to the picture. */
static void fill(dib24 *img, int x, int y, int w, int h, int v)
{
    for (int j = y < 0 ? 0 : y; j < y + h && j < img->h; j++)
        for (int i = x < 0 ? 0 : x; i < x + w && i < img->w; i++)
            memset(img->px + (size_t)(img->h - 1 - j) * dib_stride(img->w) + i * 3, v, 3);
}

/* Stamps the date text (digits, '/', ':', space; trailing spaces dropped) on the bitmap of memory DC hdc, white on a
   black box, 4 pixels from the edges of the width x high picture in the corner dsw: 1 top left, 2 top right,
   3 bottom left, 4 bottom right. Glyphs are doubled from 640 pixels wide. 0 = drawn. */
int CapBitDateDisp(int hdc, int width, int high, int dsw, const char *dtxt)
{
    dib24 *img = dc_pixels(hdc);
    int n = dtxt ? (int)strlen(dtxt) : 0, s = width >= 640 ? 2 : 1;
    while (n && dtxt[n - 1] == ' ') n--;
    if (!img || dsw < 1 || dsw > 4 || !n) return 1;
    int bw = (n * 6 + 1) * s, bh = 9 * s;
    int x = dsw % 2 ? 4 : width - 4 - bw, y = dsw < 3 ? 4 : high - 4 - bh;
    fill(img, x, y, bw, bh, 0);
    for (int c = 0; c < n; c++) {
        const char *g = strchr(font_chars, dtxt[c]);
        if (!g) continue;
        for (int r = 0; r < 7; r++)
            for (int b = 0; b < 5; b++)
                if (font[g - font_chars][r] >> (4 - b) & 1)
                    fill(img, x + (c * 6 + 1 + b) * s, y + (r + 1) * s, s, s, 255);
    }
    return 0;
}
