/* Stands in for vfwcapdll.dll, the Video for Windows capture device of the camera test (006).
   A plain stand-in that produces frames: no camera is opened; CapGo starts a clock and every period a new
   640x480 24-bit frame is generated (a colour pattern that moves from frame to frame), which WriteBmp stores and
   VideoDisplay shows in the given window (stretched as the control's BackgroundImage). */
#include <stdint.h>
#include <time.h>
#include "common.h"

#define CAP_W 640
#define CAP_H 480

static int period_ms;          /* 0 = stopped */
static int64_t start_ms;
static long delivered;         /* frames reported by GetCapData so far */
static long locked = -1;       /* frame number held by VideoLock */
static dib24 frame;

static int64_t now_ms(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return (int64_t)t.tv_sec * 1000 + t.tv_nsec / 1000000;
}

/* frames produced since CapGo; the first one comes at once */
static long frames_made(void)
{
    return period_ms ? (long)((now_ms() - start_ms) / period_ms) + 1 : delivered;
}

/* draws frame n: a gradient shifted by n and a white bar crossing the picture */
static void make_frame(long n)
{
    int x, y, bar = (int)(n * 16 % CAP_W);
    if (!frame.px && dib_alloc(&frame, CAP_W, CAP_H)) return;
    for (y = 0; y < CAP_H; y++) {
        unsigned char *p = frame.px + (long)dib_stride(CAP_W) * y;
        for (x = 0; x < CAP_W; x++, p += 3) {
            int white = x >= bar && x < bar + 8;
            p[0] = white ? 255 : (unsigned char)(x / 3 + n * 8);
            p[1] = white ? 255 : (unsigned char)(y / 2);
            p[2] = white ? 255 : (unsigned char)((x + y) / 5 - n * 4);
        }
    }
    locked = n;
}

int InitCapture(int no) { return 0; }
int EndCapture(void) { period_ms = 0; dib_free(&frame); locked = -1; return 0; }
int ChgSource(void) { return 0; }
int ChgVformat(void) { return 0; }
int ChgCompress(void) { return 0; }

int CapGo(int ms)
{
    period_ms = ms > 0 ? ms : 1;
    start_ms = now_ms();
    delivered = 0;
    return 0;
}

int CapStop(void) { period_ms = 0; return 0; }

/* the size of a new frame once per frame, else 0 */
int GetCapData(void)
{
    if (!period_ms || frames_made() <= delivered) return 0;
    delivered = frames_made();
    return dib_stride(CAP_W) * CAP_H;
}

int VideoLock(int wnd) { make_frame(delivered); return 0; }
int VideoUnlock(void) { locked = -1; return 0; }
/* the locked frame (or the current one) in the window wnd */
int VideoDisplay(int wnd)
{
    if (locked < 0 || !frame.px) make_frame(delivered);
    return frame.px && control_show_dib(wnd, &frame) == 0 ? 0 : -1;
}
int GetBitWidth(void) { return CAP_W; }
int GetBitHight(void) { return CAP_H; }

/* the locked frame (or the current one) as a 24-bit BMP */
int WriteBmp(const char *fnm)
{
    if (!fnm) return -1;
    if (locked < 0 || !frame.px) make_frame(delivered);
    return bmp_write(fnm, &frame);
}
