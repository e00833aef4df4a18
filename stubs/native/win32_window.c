/* Stands in for the user32 window calls of the monitor's layout menus (004): GetSystemMetrics answers from
   WinForms' SystemInformation of the running program (through Mono's embedding API); GetWindowLongA/SetWindowLongA
   keep the values a program sets per window (plain: the window itself is not changed). */
#include <stdint.h>
#include <mono/metadata/appdomain.h>
#include <mono/metadata/class.h>
#include <mono/metadata/image.h>
#include <mono/metadata/object.h>

/* SystemInformation.<prop> (a Size, or an int), one int of it: 0 width, 1 height */
static int sysinfo(const char *prop, int part)
{
    MonoImage *img;
    MonoClass *k;
    MonoMethod *m;
    MonoObject *r, *exc = NULL;
    if (!(img = mono_image_loaded("System.Windows.Forms"))
        || !(k = mono_class_from_name(img, "System.Windows.Forms", "SystemInformation"))
        || !(m = mono_class_get_method_from_name(k, prop, 0)))
        return 0;
    r = mono_runtime_invoke(m, NULL, NULL, &exc);
    return r && !exc ? ((int *)mono_object_unbox(r))[part] : 0;
}

int GetSystemMetrics(int nIndex)
{
    switch (nIndex) {
    case 0: return sysinfo("get_PrimaryMonitorSize", 0);    /* SM_CXSCREEN */
    case 1: return sysinfo("get_PrimaryMonitorSize", 1);    /* SM_CYSCREEN */
    case 4: return sysinfo("get_CaptionHeight", 0);         /* SM_CYCAPTION */
    case 5: return sysinfo("get_BorderSize", 0);            /* SM_CXBORDER */
    case 6: return sysinfo("get_BorderSize", 1);            /* SM_CYBORDER */
    case 15: return sysinfo("get_MenuHeight", 0);           /* SM_CYMENU */
    }
    return 0;
}

/* per window: GWL_STYLE (-16) and GWL_EXSTYLE (-20); a window not set yet has an overlapped window's style */
#define NWIN 64
static struct { int hwnd, style, exstyle; } win[NWIN];

static int find_win(int hwnd, int add)
{
    int i, free_i = -1;
    for (i = 0; i < NWIN; i++) {
        if (win[i].hwnd == hwnd) return i;
        if (!win[i].hwnd && free_i < 0) free_i = i;
    }
    if (!add || free_i < 0) return -1;
    win[free_i].hwnd = hwnd;
    win[free_i].style = 0x16CF0000;   /* WS_OVERLAPPEDWINDOW | WS_VISIBLE | WS_CLIPSIBLINGS | WS_CLIPCHILDREN */
    win[free_i].exstyle = 0;
    return free_i;
}

int GetWindowLongA(int hwnd, int nIndex)
{
    int i = find_win(hwnd, 1);
    if (i < 0 || (nIndex != -16 && nIndex != -20)) return 0;
    return nIndex == -16 ? win[i].style : win[i].exstyle;
}

/* returns the previous value */
int SetWindowLongA(int hwnd, int nIndex, int dwNewLong)
{
    int i = find_win(hwnd, 1), old;
    if (i < 0 || (nIndex != -16 && nIndex != -20)) return 0;
    old = nIndex == -16 ? win[i].style : win[i].exstyle;
    if (nIndex == -16) win[i].style = dwNewLong; else win[i].exstyle = dwNewLong;
    return old;
}
