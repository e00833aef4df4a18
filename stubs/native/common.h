/* Helpers shared by the native stand-ins (linked into every lib*.so). */
#ifndef COMMON_H
#define COMMON_H
#include <stddef.h>
#include <stdint.h>

/* A 24-bit picture as a Windows DIB holds it: rows bottom-up, BGR, each row padded to 4 bytes. */
typedef struct {
    int w, h;
    unsigned char *px;   /* malloc'd, stride(w) * h bytes */
} dib24;

int dib_stride(int w);
int dib_alloc(dib24 *d, int w, int h);     /* 0 = ok; pixels zeroed */
void dib_free(dib24 *d);

/* common_img.c: files. Paths arrive with '\' separators; these convert them. */
void unix_path(char *dst, const char *src, size_t n);          /* copies src, '\' -> '/' */
int bmp_read(const char *path, dib24 *out);                     /* 24/32/8-bit BMP; 0 = ok */
int bmp_write(const char *path, const dib24 *img);              /* 24-bit BMP with biSizeImage filled; 0 = ok */
int bmp_info_header(const char *path, unsigned char hdr[40]);   /* the file's 40-byte BITMAPINFOHEADER; 0 = ok */
long jpeg_encode(const dib24 *img, int quality, unsigned char **buf);     /* malloc'd JPEG bytes; returns size, <0 error */
int jpeg_decode(const unsigned char *buf, long size, dib24 *out);         /* 0 = ok */
long jpeg_write(const char *path, const dib24 *img, int quality);         /* returns bytes written, <0 error */
int jpeg_read(const char *path, dib24 *out);                              /* 0 = ok */
long file_read_all(const char *path, unsigned char **buf);               /* malloc'd; returns size, <0 error */

/* common_monoui.c: WinForms from C through Mono's embedding API (the program's runtime). */
int control_set_text(intptr_t hwnd, const char *utf8);   /* Control.FromHandle(hwnd).Text = utf8 (virtual set_Text); 0 = ok */
/* Shows System.Windows.Forms.OpenFileDialog (title, VB6-style filter "Name|*.bmp" with '|' or LF separators, initial path);
   on OK copies the chosen path to out and returns 0; non-zero when cancelled. */
int pick_file(const char *initial, const char *title, const char *filter, char *out, size_t n);
/* GetDirName of the DLLs: pick_file, then the chosen path, with '\' as the programs write paths, into the control
   hwnd; 0 = chosen, 1 = cancelled or not written. */
int pick_file_into(const char *initial, const char *title, const char *filter, intptr_t hwnd);
/* Shows img in the control behind hwnd as its BackgroundImage, stretched to the control (BackgroundImageLayout Stretch),
   replacing and disposing the previous one; 0 = ok. */
int control_show_dib(intptr_t hwnd, const dib24 *img);
/* The client size of the control behind hwnd; 0 = ok. */
int control_client_size(intptr_t hwnd, int *w, int *h);

#endif
