/* Shared by the native stand-ins: 24-bit DIBs, BMP files and JPEG (Debian's libjpeg). See common.h. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <setjmp.h>
#include <jpeglib.h>
#include "common.h"

int dib_stride(int w) { return (w * 3 + 3) & ~3; }

int dib_alloc(dib24 *d, int w, int h)
{
    d->w = w; d->h = h;
    d->px = calloc((size_t)dib_stride(w) * (h > 0 ? h : 1), 1);
    return d->px ? 0 : -1;
}

void dib_free(dib24 *d) { free(d->px); d->px = NULL; d->w = d->h = 0; }

void unix_path(char *dst, const char *src, size_t n)
{
    size_t i;
    for (i = 0; src && src[i] && i + 1 < n; i++) dst[i] = src[i] == '\\' ? '/' : src[i];
    dst[i] = 0;
}

long file_read_all(const char *path, unsigned char **buf)
{
    char p[4096];
    FILE *f;
    long size;
    unix_path(p, path, sizeof p);
    if (!(f = fopen(p, "rb"))) return -1;
    fseek(f, 0, SEEK_END); size = ftell(f); fseek(f, 0, SEEK_SET);
    *buf = malloc(size > 0 ? size : 1);
    if (!*buf || fread(*buf, 1, size, f) != (size_t)size) { fclose(f); free(*buf); *buf = NULL; return -1; }
    fclose(f);
    return size;
}

static unsigned rd32(const unsigned char *p) { return p[0] | p[1] << 8 | p[2] << 16 | (unsigned)p[3] << 24; }
static void wr32(unsigned char *p, unsigned v) { p[0] = v; p[1] = v >> 8; p[2] = v >> 16; p[3] = v >> 24; }

int bmp_info_header(const char *path, unsigned char hdr[40])
{
    unsigned char *b;
    long n = file_read_all(path, &b);
    if (n < 54 || b[0] != 'B' || b[1] != 'M') { if (n >= 0) free(b); return -1; }
    memcpy(hdr, b + 14, 40);
    free(b);
    return 0;
}

int bmp_read(const char *path, dib24 *out)
{
    unsigned char *b;
    long n = file_read_all(path, &b);
    int w, h, bpp, x, y, bottomup, sstride;
    unsigned off;
    if (n < 54 || b[0] != 'B' || b[1] != 'M') goto bad;
    off = rd32(b + 10);
    w = (int)rd32(b + 18); h = (int)rd32(b + 22); bpp = b[28] | b[29] << 8;
    bottomup = h > 0; if (h < 0) h = -h;
    if (w <= 0 || h <= 0 || (bpp != 24 && bpp != 32 && bpp != 8) || rd32(b + 30) != 0) goto bad;
    sstride = ((w * bpp + 31) / 32) * 4;
    if (off + (long)sstride * h > n || dib_alloc(out, w, h)) goto bad;
    for (y = 0; y < h; y++) {
        const unsigned char *s = b + off + (long)sstride * (bottomup ? y : h - 1 - y);
        unsigned char *d = out->px + (long)dib_stride(w) * y;
        for (x = 0; x < w; x++) {
            if (bpp == 8) { const unsigned char *c = b + 14 + rd32(b + 14) + 4 * s[x]; memcpy(d + 3 * x, c, 3); }
            else memcpy(d + 3 * x, s + x * (bpp / 8), 3);
        }
    }
    free(b);
    return 0;
bad:
    if (n >= 0) free(b);
    return -1;
}

int bmp_write(const char *path, const dib24 *img)
{
    char p[4096];
    unsigned char h[54] = { 'B', 'M' };
    unsigned size = (unsigned)dib_stride(img->w) * img->h;
    FILE *f;
    unix_path(p, path, sizeof p);
    wr32(h + 2, 54 + size); wr32(h + 10, 54); wr32(h + 14, 40);
    wr32(h + 18, img->w); wr32(h + 22, img->h); h[26] = 1; h[28] = 24;
    wr32(h + 34, size); wr32(h + 38, 3780); wr32(h + 42, 3780);
    if (!(f = fopen(p, "wb"))) return -1;
    if (fwrite(h, 1, 54, f) != 54 || fwrite(img->px, 1, size, f) != size) { fclose(f); return -1; }
    return fclose(f) ? -1 : 0;
}

long jpeg_encode(const dib24 *img, int quality, unsigned char **buf)
{
    struct jpeg_compress_struct c;
    struct jpeg_error_mgr e;
    unsigned long size = 0;
    unsigned char *row = malloc((size_t)img->w * 3);
    int x;
    *buf = NULL;
    c.err = jpeg_std_error(&e);
    jpeg_create_compress(&c);
    jpeg_mem_dest(&c, buf, &size);
    c.image_width = img->w; c.image_height = img->h; c.input_components = 3; c.in_color_space = JCS_RGB;
    jpeg_set_defaults(&c);
    jpeg_set_quality(&c, quality < 1 ? 1 : quality > 100 ? 100 : quality, TRUE);
    jpeg_start_compress(&c, TRUE);
    while (c.next_scanline < c.image_height) {
        const unsigned char *s = img->px + (long)dib_stride(img->w) * (img->h - 1 - c.next_scanline);
        for (x = 0; x < img->w; x++) { row[3 * x] = s[3 * x + 2]; row[3 * x + 1] = s[3 * x + 1]; row[3 * x + 2] = s[3 * x]; }
        jpeg_write_scanlines(&c, &row, 1);
    }
    jpeg_finish_compress(&c);
    jpeg_destroy_compress(&c);
    free(row);
    return (long)size;
}

/* A broken JPEG returns an error instead of ending the program. */
struct jerr { struct jpeg_error_mgr mgr; jmp_buf jb; };
static void jerr_exit(j_common_ptr c) { longjmp(((struct jerr *)c->err)->jb, 1); }

int jpeg_decode(const unsigned char *buf, long size, dib24 *out)
{
    struct jpeg_decompress_struct c;
    struct jerr e;
    unsigned char *volatile row = NULL;
    int x;
    if (size < 4 || buf[0] != 0xFF || buf[1] != 0xD8) return -1;
    out->px = NULL;
    c.err = jpeg_std_error(&e.mgr);
    e.mgr.error_exit = jerr_exit;
    if (setjmp(e.jb)) { jpeg_destroy_decompress(&c); free(row); dib_free(out); return -1; }
    jpeg_create_decompress(&c);
    jpeg_mem_src(&c, (unsigned char *)buf, size);
    if (jpeg_read_header(&c, TRUE) != JPEG_HEADER_OK) { jpeg_destroy_decompress(&c); return -1; }
    c.out_color_space = JCS_RGB;
    jpeg_start_decompress(&c);
    if (dib_alloc(out, c.output_width, c.output_height)) { jpeg_destroy_decompress(&c); return -1; }
    row = malloc((size_t)c.output_width * 3);
    while (c.output_scanline < c.output_height) {
        unsigned char *d = out->px + (long)dib_stride(out->w) * (out->h - 1 - c.output_scanline);
        unsigned char *r = row;
        jpeg_read_scanlines(&c, &r, 1);
        for (x = 0; x < out->w; x++) { d[3 * x] = row[3 * x + 2]; d[3 * x + 1] = row[3 * x + 1]; d[3 * x + 2] = row[3 * x]; }
    }
    jpeg_finish_decompress(&c);
    jpeg_destroy_decompress(&c);
    free(row);
    return 0;
}

long jpeg_write(const char *path, const dib24 *img, int quality)
{
    char p[4096];
    unsigned char *buf;
    long n = jpeg_encode(img, quality, &buf);
    FILE *f;
    unix_path(p, path, sizeof p);
    if (n <= 0 || !(f = fopen(p, "wb"))) { free(buf); return -1; }
    if (fwrite(buf, 1, n, f) != (size_t)n) n = -1;
    if (fclose(f)) n = -1;
    free(buf);
    return n;
}

int jpeg_read(const char *path, dib24 *out)
{
    unsigned char *buf;
    long n = file_read_all(path, &buf);
    int r;
    if (n < 0) return -1;
    r = jpeg_decode(buf, n, out);
    free(buf);
    return r;
}
