/* Stands in for capvbdll.dll, the picture helper of the camera test (006): BMP to JPEG conversion (libjpeg),
   rotate/zoom editing of a BMP (nearest neighbour, same size as the source) and the file picker GetDirName.
   BmpEdit and BmptoJpgEdit show the edited picture in their display window (dspwnd), stretched as the control's
   BackgroundImage. */
#include <math.h>
#include <stdint.h>
#include <string.h>
#include <time.h>
#include "common.h"

/* BMPSTSINF: times in ms of BMP conversion, rotation, zoom, display and JPEG conversion */
typedef struct { int32_t tm1, tm2, tm3, tm4, tm5; } bmpstsinf;

static long ms_since(struct timespec *t0)
{
    struct timespec t;
    long r;
    clock_gettime(CLOCK_MONOTONIC, &t);
    r = (t.tv_sec - t0->tv_sec) * 1000 + (t.tv_nsec - t0->tv_nsec) / 1000000;
    *t0 = t;
    return r;
}

/* The picture rotated by (ang - 18) * 10 degrees (scroll 0..36, 18 = upright) and enlarged scl times about its
   centre, in a picture of the same size. */
static int edit(dib24 *img, int scl, int ang, bmpstsinf *ti, struct timespec *t0)
{
    dib24 out;
    double a = (ang - 18) * 10 * M_PI / 180, c = cos(a), s = sin(a), z = scl > 1 ? scl : 1;
    double cx = img->w / 2.0, cy = img->h / 2.0;
    int x, y, st = dib_stride(img->w);
    if (dib_alloc(&out, img->w, img->h)) return -1;
    for (y = 0; y < img->h; y++)
        for (x = 0; x < img->w; x++) {
            /* top-down coordinates from the centre, turned back and shrunk to find the source pixel */
            double dx = x + 0.5 - cx, dy = (img->h - 1 - y) + 0.5 - cy;
            int sx = (int)floor((c * dx + s * dy) / z + cx), sy = (int)floor((-s * dx + c * dy) / z + cy);
            if (sx >= 0 && sx < img->w && sy >= 0 && sy < img->h)
                memcpy(out.px + (long)st * y + 3 * x, img->px + (long)st * (img->h - 1 - sy) + 3 * sx, 3);
        }
    dib_free(img);
    *img = out;
    ti->tm3 = ms_since(t0);            /* rotation and zoom are one pass: its time is split between them */
    ti->tm2 = ti->tm3 / 2;
    ti->tm3 -= ti->tm2;
    return 0;
}

/* the edit calls show the edited picture in dspwnd (when given) */
static int convert(const char *ibmp, const char *ojpg, int qal, int scl, int ang, int doedit, intptr_t dspwnd, int tojpg,
                   bmpstsinf *ti)
{
    dib24 img;
    struct timespec t0;
    long n;
    memset(ti, 0, sizeof *ti);
    clock_gettime(CLOCK_MONOTONIC, &t0);
    if (!ibmp || !ojpg || bmp_read(ibmp, &img)) return -1;
    ti->tm1 = ms_since(&t0);
    if (doedit && edit(&img, scl, ang, ti, &t0)) { dib_free(&img); return -1; }
    if (dspwnd) {
        control_show_dib(dspwnd, &img);
        ti->tm4 = ms_since(&t0);
    }
    n = tojpg ? jpeg_write(ojpg, &img, qal) : bmp_write(ojpg, &img);
    ti->tm5 = tojpg ? ms_since(&t0) : 0;
    if (!tojpg) ti->tm1 += ms_since(&t0);
    dib_free(&img);
    return (int)n;
}

/* writes the JPEG and returns its size in bytes (-1 on error) */
int BmptoJpgConvert(int cwnd, const char *ibmp, const char *ojpg, int qal, bmpstsinf *ti)
{
    return convert(ibmp, ojpg, qal, 1, 18, 0, 0, 1, ti);
}

/* edits and shows, then writes the JPEG; returns its size in bytes (-1 on error) */
int BmptoJpgEdit(int dspwnd, int cwnd, const char *ibmp, const char *ojpg, int qal, int scl, int ang, bmpstsinf *ti)
{
    return convert(ibmp, ojpg, qal, scl, ang, 1, dspwnd, 1, ti);
}

/* edits and shows, then writes the BMP; 0 = ok */
int BmpEdit(int dspwnd, int cwnd, const char *ibmp, const char *obmp, int scl, int ang, bmpstsinf *ti)
{
    return convert(ibmp, obmp, 0, scl, ang, 1, dspwnd, 0, ti);
}

/* Shows a file picker; on OK puts the chosen path (with '\' separators, as the callers split it) into the
   window wnd and returns 0, else 1. */
int GetDirName(const char *inidir, const char *fnm, const char *filter, int wnd)
{
    return pick_file_into(inidir, fnm, filter, wnd);
}
