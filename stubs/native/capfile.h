/* The .cap archive of the CAPDPCTDLL stand-in (the stand-in's own simple format).
   Written by JpgWrtLib/JpgSetLib (capdpctdll.c, monitor 004) as CAPSAV<n>_<yyyymmdd>_<hh>00.cap in the save folder,
   read and rewritten by the CapEdit* session (capdpctdll_edit.c, editor 005).
   The file is a sequence of records, nothing before, between or after them; each record is:
     19 bytes  ASCII date-time "yyyy/mm/dd hh:mm:ss" (local time the frame was recorded)
      4 bytes  JPEG size n, unsigned 32-bit little-endian
      n bytes  the JPEG file of the frame */
#ifndef CAPFILE_H
#define CAPFILE_H
#define CAP_DATE_LEN 19
#define CAP_HDR_LEN (CAP_DATE_LEN + 4)
#define CAP_JPEG_QUALITY 80   /* a frame or picture stored from a bitmap is encoded at this quality */
#include <stdio.h>
#include <stdint.h>
#include <string.h>
#include "common.h"

/* The path of archive name in folder dir (either separator), with '/' separators. */
static inline void cap_path(char *out, size_t n, const char *dir, const char *name)
{
    char tmp[4096];
    size_t l = strlen(dir);
    snprintf(tmp, sizeof tmp, "%s%s%s", dir, (l && dir[l - 1] != '\\' && dir[l - 1] != '/') ? "/" : "", name);
    unix_path(out, tmp, n);
}

/* The JPEG size of the record that starts at rec. */
static inline uint32_t cap_rec_size(const unsigned char *rec)
{
    const unsigned char *h = rec + CAP_DATE_LEN;
    return h[0] | h[1] << 8 | h[2] << 16 | (uint32_t)h[3] << 24;
}

/* Writes one record; 1 = ok. */
static inline int cap_write_rec(FILE *f, const char *date, const unsigned char *jpg, uint32_t len)
{
    unsigned char sz[4] = { len, len >> 8, len >> 16, len >> 24 };
    return fwrite(date, 1, CAP_DATE_LEN, f) == CAP_DATE_LEN && fwrite(sz, 1, 4, f) == 4 &&
           fwrite(jpg, 1, len, f) == len;
}
#endif
