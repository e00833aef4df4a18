/* WinForms from C for the native stand-ins: what the Windows DLLs did with window handles (write a result into a
   window's text, show the common file dialog, draw a picture into a window, give a window's client size) done on
   the program's own Mono runtime through the embedding API. Called from P/Invoke on the program's UI thread (004's
   folder watch thread reaches its display calls through Form.Invoke). */
#include <stdio.h>
#include <string.h>
#include <stdlib.h>
#include <sys/stat.h>
#include <mono/metadata/appdomain.h>
#include <mono/metadata/assembly.h>
#include <mono/metadata/class.h>
#include <mono/metadata/debug-helpers.h>
#include <mono/metadata/image.h>
#include <mono/metadata/object.h>
#include "common.h"

static MonoClass *swf_class(const char *name)
{
    /* the caller is a managed thread, already attached, in its own domain (a test runner runs the program in an
       application domain of its own): objects are made there, through mono_domain_get() */
    MonoImage *img = mono_image_loaded("System.Windows.Forms");
    return img ? mono_class_from_name(img, "System.Windows.Forms", name) : NULL;
}

/* the method of klass or of one of its bases */
static MonoMethod *find_method(MonoClass *klass, const char *name, int nargs)
{
    for (; klass; klass = mono_class_get_parent(klass)) {
        MonoMethod *m = mono_class_get_method_from_name(klass, name, nargs);
        if (m) return m;
    }
    return NULL;
}

/* obj.name(args); NULL with *ok = 0 when missing or it threw */
static MonoObject *call(MonoObject *obj, MonoClass *klass, const char *name, int nargs, void **args, int *ok)
{
    MonoMethod *m = find_method(klass, name, nargs);
    MonoObject *exc = NULL, *r;
    if (!m) { *ok = 0; return NULL; }
    if (obj) m = mono_object_get_virtual_method(obj, m);
    r = mono_runtime_invoke(m, obj, args, &exc);
    if (exc) { *ok = 0; return NULL; }
    return r;
}

static int set_string(MonoObject *obj, MonoClass *klass, const char *setter, const char *utf8)
{
    int ok = 1;
    void *args[1] = { mono_string_new(mono_domain_get(), utf8) };
    call(obj, klass, setter, 1, args, &ok);
    return ok;
}

static MonoObject *from_handle(intptr_t hwnd)
{
    int ok = 1;
    void *args[1] = { &hwnd };
    MonoClass *ctl = swf_class("Control");
    return ctl ? call(NULL, ctl, "FromHandle", 1, args, &ok) : NULL;
}

int control_set_text(intptr_t hwnd, const char *utf8)
{
    MonoObject *c = from_handle(hwnd);
    return c && set_string(c, swf_class("Control"), "set_Text", utf8) ? 0 : -1;
}

int pick_file(const char *initial, const char *title, const char *filter, char *out, size_t n)
{
    MonoClass *k = swf_class("OpenFileDialog");
    MonoObject *dlg, *r;
    char flt[1024], dir[1024], *p;
    struct stat st;
    int ok = 1;
    size_t l;
    if (!k) return -1;
    dlg = mono_object_new(mono_domain_get(), k);
    mono_runtime_object_init(dlg);
    /* VB6 filters separate names and patterns with LF or '|'; .NET wants '|' and no trailing one */
    snprintf(flt, sizeof flt, "%s", filter ? filter : "");
    for (p = flt; *p; p++) if (*p == '\n') *p = '|';
    for (l = strlen(flt); l && flt[l - 1] == '|'; ) flt[--l] = 0;
    if (*flt) set_string(dlg, k, "set_Filter", flt);
    if (title && *title) set_string(dlg, k, "set_Title", title);
    unix_path(dir, initial ? initial : "", sizeof dir);
    if (*dir && stat(dir, &st) == 0 && S_ISDIR(st.st_mode)) {
        set_string(dlg, k, "set_InitialDirectory", dir);
    } else if ((p = strrchr(dir, '/')) != NULL) {
        set_string(dlg, k, "set_FileName", p + 1);
        *p = 0;
        if (*dir && stat(dir, &st) == 0) set_string(dlg, k, "set_InitialDirectory", dir);
    }
    r = call(dlg, k, "ShowDialog", 0, NULL, &ok);
    if (!r || *(int *)mono_object_unbox(r) != 1) return 1;   /* DialogResult.OK = 1 */
    r = call(dlg, k, "get_FileName", 0, NULL, &ok);
    if (!r) return 1;
    p = mono_string_to_utf8((MonoString *)r);
    snprintf(out, n, "%s", p);
    mono_free(p);
    return 0;
}

int pick_file_into(const char *initial, const char *title, const char *filter, intptr_t hwnd)
{
    char out[4096], *p;
    if (pick_file(initial, title, filter, out, sizeof out)) return 1;
    for (p = out; *p; p++) if (*p == '/') *p = '\\';
    return control_set_text(hwnd, out) ? 1 : 0;
}

/* new System.Drawing.<name>(args) by the constructor's signature, e.g. "Bitmap:.ctor(int,int)"; NULL on error */
static MonoObject *gdi_new(const char *name, const char *ctor, void **args)
{
    MonoImage *img = mono_image_loaded("System.Drawing");
    MonoClass *k = img ? mono_class_from_name(img, "System.Drawing", name) : NULL;
    MonoMethodDesc *d = mono_method_desc_new(ctor, 1);
    MonoMethod *m = k && d ? mono_method_desc_search_in_class(d, k) : NULL;
    MonoObject *o = NULL, *exc = NULL;
    if (d) mono_method_desc_free(d);
    if (m) {
        o = mono_object_new(mono_domain_get(), k);
        mono_runtime_invoke(m, o, args, &exc);
    }
    return exc ? NULL : o;
}

int control_show_dib(intptr_t hwnd, const dib24 *img)
{
    MonoObject *c = from_handle(hwnd), *bmp, *bd, *r, *old;
    MonoClass *bk, *ck;
    int ok = 1, y, stride, fmt = 0x21808, mode = 2, layout = 3;   /* Format24bppRgb, ImageLockMode.WriteOnly, Stretch */
    int rect[4] = { 0, 0, img->w, img->h };
    void *args[3] = { (void *)&img->w, (void *)&img->h, &fmt };
    unsigned char *scan0;
    if (!c || !img->px || !(bmp = gdi_new("Bitmap", "Bitmap:.ctor(int,int,System.Drawing.Imaging.PixelFormat)", args)))
        return -1;
    /* the DIB's rows, bottom-up, into the bitmap's rows, top-down */
    bk = mono_object_get_class(bmp);
    args[0] = rect;
    args[1] = &mode;
    if (!(bd = call(bmp, bk, "LockBits", 3, args, &ok))) return -1;
    r = call(bd, mono_object_get_class(bd), "get_Scan0", 0, NULL, &ok);
    scan0 = r ? *(unsigned char **)mono_object_unbox(r) : NULL;
    r = call(bd, mono_object_get_class(bd), "get_Stride", 0, NULL, &ok);
    stride = r ? *(int *)mono_object_unbox(r) : 0;
    for (y = 0; scan0 && y < img->h; y++)
        memcpy(scan0 + (long)stride * y, img->px + (long)dib_stride(img->w) * (img->h - 1 - y), 3 * img->w);
    args[0] = bd;
    call(bmp, bk, "UnlockBits", 1, args, &ok);
    /* shown stretched over the control; the picture shown before is disposed */
    ck = mono_object_get_class(c);
    old = call(c, ck, "get_BackgroundImage", 0, NULL, &ok);
    args[0] = &layout;
    call(c, ck, "set_BackgroundImageLayout", 1, args, &ok);
    args[0] = bmp;
    call(c, ck, "set_BackgroundImage", 1, args, &ok);
    if (old) call(old, mono_object_get_class(old), "Dispose", 0, NULL, &ok);
    return ok ? 0 : -1;
}

int control_client_size(intptr_t hwnd, int *w, int *h)
{
    MonoObject *c = from_handle(hwnd), *r;
    int ok = 1;
    if (!c || !(r = call(c, mono_object_get_class(c), "get_ClientSize", 0, NULL, &ok))) return -1;
    *w = ((int *)mono_object_unbox(r))[0];
    *h = ((int *)mono_object_unbox(r))[1];
    return 0;
}
