/* Stands in for the user32/gdi32/msvfw32 calls of Get_bmtfile and videodsp (editor 005 Form6, test program 006
   Module1): GetDC/ReleaseDC/GetClientRect, CreateCompatibleBitmap/CreateCompatibleDC/SelectObject/GetObjectA/GetMapMode/
   SetMapMode/GetDIBits/DeleteObject/DeleteDC, DrawDibOpen/DrawDibDraw/DrawDibClose.
   Device contexts and bitmaps are handles to pixel buffers in memory. GetClientRect gives the client size of the
   control behind the window handle. DrawDibDraw scales the source DIB into the bitmap selected in a memory DC; onto
   a window's DC (GetDC(hwnd)) it draws into a picture of the window's client size, which the window then shows as its
   stretched BackgroundImage (a window DC keeps no pixels between calls).
   gdi_dc_pixels hands a memory DC's bitmap to CapBitDateDisp (libcapdpctdll.so), which looks it up with dlsym. */
#include <stdlib.h>
#include <string.h>
#include "common.h"

enum { GDI_FREE, GDI_WNDDC, GDI_MEMDC, GDI_BITMAP, GDI_DRAWDIB };
#define GDI_MAX 10000            /* handles a process may hold at once */
#define GDI_BASE 0x1000
#define MM_TEXT 1

typedef struct {
    int type;
    int sel;                     /* DC: selected bitmap; bitmap: DC it is selected into (0 = none) */
    intptr_t hwnd;               /* window DC: its window */
    dib24 img;                   /* bitmap pixels */
} gdiobj;

typedef struct { int32_t left, top, right, bottom; } winrect;
typedef struct { int32_t bmType, bmWidth, bmHeight, bmWidthBytes; int16_t bmPlanes, bmBitsPixel; int32_t bmBits; } winbitmap;
typedef struct {
    int32_t biSize, biWidth, biHeight;
    int16_t biPlanes, biBitCount;
    int32_t biCompression, biSizeImage, biXPelsPerMeter, biYPelsPerMeter, biClrUsed, biClrImportant;
} winbmih;

static gdiobj objs[GDI_MAX];
static int stockbmp;             /* the 1x1 bitmap a new memory DC holds; never deleted */

static gdiobj *obj(int h, int type)
{
    if (h < GDI_BASE || h >= GDI_BASE + GDI_MAX || objs[h - GDI_BASE].type != type) return NULL;
    return objs + h - GDI_BASE;
}

static int obj_new(int type)
{
    for (int i = 1; i < GDI_MAX; i++)
        if (objs[i].type == GDI_FREE) {
            memset(objs + i, 0, sizeof objs[i]);
            objs[i].type = type;
            return GDI_BASE + i;
        }
    return 0;
}

static int bitmap_new(int w, int h)
{
    int hb = obj_new(GDI_BITMAP);
    if (hb && dib_alloc(&objs[hb - GDI_BASE].img, w, h)) {
        objs[hb - GDI_BASE].type = GDI_FREE;
        return 0;
    }
    return hb;
}

/* The pixels of the bitmap selected in memory DC hdc; NULL for any other handle. */
dib24 *gdi_dc_pixels(int hdc)
{
    gdiobj *d = obj(hdc, GDI_MEMDC);
    return d ? &objs[d->sel - GDI_BASE].img : NULL;
}

int GetDC(int hwnd)
{
    int hd = obj_new(GDI_WNDDC);
    if (hd) objs[hd - GDI_BASE].hwnd = hwnd;
    return hd;
}

int ReleaseDC(int hwnd, int hdc)
{
    gdiobj *d = obj(hdc, GDI_WNDDC);
    if (!d) return 0;
    d->type = GDI_FREE;
    return 1;
}

int GetClientRect(int hwnd, winrect *r)
{
    int w, h;
    memset(r, 0, sizeof *r);
    if (control_client_size(hwnd, &w, &h)) return 0;
    r->right = w;
    r->bottom = h;
    return 1;
}

/* A zero width or height gives a 1x1 bitmap, as on Windows. */
int CreateCompatibleBitmap(int hdc, int w, int h)
{
    if (!obj(hdc, GDI_WNDDC) && !obj(hdc, GDI_MEMDC)) return 0;
    if (w < 0 || h < 0) return 0;
    return bitmap_new(w ? w : 1, h && w ? h : 1);
}

int CreateCompatibleDC(int hdc)
{
    if (!stockbmp && !(stockbmp = bitmap_new(1, 1))) return 0;
    int hd = obj_new(GDI_MEMDC);
    if (hd) objs[hd - GDI_BASE].sel = stockbmp;
    return hd;
}

int GetObjectA(int h, int n, winbitmap *bm)
{
    gdiobj *b = obj(h, GDI_BITMAP);
    if (!b || !bm || n < (int)sizeof *bm) return 0;
    bm->bmType = 0;
    bm->bmWidth = b->img.w;
    bm->bmHeight = b->img.h;
    bm->bmWidthBytes = dib_stride(b->img.w);
    bm->bmPlanes = 1;
    bm->bmBitsPixel = 24;
    bm->bmBits = 0;
    return sizeof *bm;
}

int GetMapMode(int hdc)
{
    return obj(hdc, GDI_WNDDC) || obj(hdc, GDI_MEMDC) ? MM_TEXT : 0;
}

/* Only MM_TEXT is kept; the previous mode is returned for a valid mode (1..8), 0 otherwise. */
int SetMapMode(int hdc, int mode)
{
    return (obj(hdc, GDI_WNDDC) || obj(hdc, GDI_MEMDC)) && mode >= 1 && mode <= 8 ? MM_TEXT : 0;
}

/* Selects a bitmap into a memory DC; returns the bitmap it held. A bitmap can be in one DC at a time. */
int SelectObject(int hdc, int h)
{
    gdiobj *d = obj(hdc, GDI_MEMDC), *b = obj(h, GDI_BITMAP);
    if (!d || !b || (b->sel && b->sel != hdc)) return 0;
    int old = d->sel;
    if (old != stockbmp) objs[old - GDI_BASE].sel = 0;
    if (h != stockbmp) b->sel = hdc;
    d->sel = h;
    return old;
}

/* Bitmaps only (a DC handle is refused, as on Windows); the stock bitmap stays; a selected bitmap is refused. */
int DeleteObject(int h)
{
    gdiobj *b = obj(h, GDI_BITMAP);
    if (!b || b->sel) return 0;
    if (h == stockbmp) return 1;
    dib_free(&b->img);
    b->type = GDI_FREE;
    return 1;
}

int DeleteDC(int hdc)
{
    gdiobj *d = obj(hdc, GDI_MEMDC);
    if (!d) return 0;
    if (d->sel != stockbmp) objs[d->sel - GDI_BASE].sel = 0;
    d->type = GDI_FREE;
    return 1;
}

/* Copies lines of the bitmap as a 24- or 32-bit DIB (bottom-up when biHeight > 0); returns the lines copied. */
int GetDIBits(int hdc, int hbmp, int start, int lines, unsigned char *bits, winbmih *bi, int usage)
{
    gdiobj *b = obj(hbmp, GDI_BITMAP);
    if (!b || !bi || (!obj(hdc, GDI_WNDDC) && !obj(hdc, GDI_MEMDC))) return 0;
    int w = b->img.w, h = b->img.h, bpp = bi->biBitCount, ostride = (w * bpp + 31) / 32 * 4;
    if (bpp != 24 && bpp != 32) return 0;
    if (!bits) {
        bi->biWidth = w;
        bi->biHeight = h;
        bi->biSizeImage = ostride * h;
        return 1;
    }
    if (start < 0 || start >= h) return 0;
    if (lines > h - start) lines = h - start;
    int topdown = bi->biHeight < 0;
    for (int i = 0; i < lines; i++) {
        int row = start + i;                                 /* scan line, counted from the bottom */
        const unsigned char *s = b->img.px + (size_t)row * dib_stride(w);
        unsigned char *o = bits + (size_t)(topdown ? h - 1 - row : i) * ostride;
        for (int x = 0; x < w; x++, s += 3, o += bpp / 8) {
            o[0] = s[0]; o[1] = s[1]; o[2] = s[2];
            if (bpp == 32) o[3] = 0;
        }
    }
    return lines;
}

int DrawDibOpen(void)
{
    return obj_new(GDI_DRAWDIB);
}

int DrawDibClose(int hdd)
{
    gdiobj *p = obj(hdd, GDI_DRAWDIB);
    if (!p) return 0;
    p->type = GDI_FREE;
    return 1;
}

/* Scales the source rectangle of a 24/32-bit DIB (-1 sizes: the whole picture) onto the destination rectangle
   of the bitmap selected in hdc (nearest pixel); onto a window's DC, into a picture of the window's client size
   that the window then shows. */
int DrawDibDraw(int hdd, int hdc, int xd, int yd, int dxd, int dyd, const winbmih *fmt, const unsigned char *bits,
                int xs, int ys, int dxs, int dys, int flags)
{
    if (!obj(hdd, GDI_DRAWDIB) || !fmt || !bits) return 0;
    int sw = fmt->biWidth, sh = abs(fmt->biHeight), bpp = fmt->biBitCount;
    if ((bpp != 24 && bpp != 32) || fmt->biCompression != 0 || sw <= 0 || sh <= 0) return 0;
    gdiobj *d = obj(hdc, GDI_MEMDC), *wd = obj(hdc, GDI_WNDDC);
    dib24 win = { 0 }, *o = &win;
    if (d) o = &objs[d->sel - GDI_BASE].img;
    else if (!wd || control_client_size(wd->hwnd, &win.w, &win.h) || dib_alloc(&win, win.w, win.h)) return 0;
    if (dxs < 0) dxs = sw - xs;
    if (dys < 0) dys = sh - ys;
    if (dxd < 0) dxd = dxs;
    if (dyd < 0) dyd = dys;
    if (xs < 0 || ys < 0 || dxs <= 0 || dys <= 0 || xs + dxs > sw || ys + dys > sh) { dib_free(&win); return 0; }
    int sstride = (sw * bpp + 31) / 32 * 4, topdown = fmt->biHeight < 0;
    for (int y = 0; y < dyd; y++) {
        int oy = yd + y;                                     /* from the top */
        if (oy < 0 || oy >= o->h) continue;
        int sy = ys + (int)((long long)y * dys / dyd);      /* from the top */
        const unsigned char *srow = bits + (size_t)(topdown ? sy : sh - 1 - sy) * sstride;
        unsigned char *orow = o->px + (size_t)(o->h - 1 - oy) * dib_stride(o->w);
        for (int x = 0; x < dxd; x++) {
            int ox = xd + x;
            if (ox < 0 || ox >= o->w) continue;
            const unsigned char *s = srow + (size_t)(xs + (int)((long long)x * dxs / dxd)) * (bpp / 8);
            memcpy(orow + ox * 3, s, 3);
        }
    }
    int ok = d || control_show_dib(wd->hwnd, &win) == 0;
    dib_free(&win);
    return ok;
}
