/* Stands in for the Windows kernel32 functions that IniFile.vb and SystemUtilities.vb declare, on
   Linux under Mono (the program's App.config maps kernel32 to libkernel32.so). Their ByVal String
   parameters arrive from Mono as UTF-8 char* whatever the charset, Nothing as NULL; pointers declared
   As Integer arrive as 32 bits. */
#include <ctype.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>

/* Windows takes '\' as the path separator. */
static char *unix_path(const char *name) {
    char *s = strcpy(malloc(strlen(name) + 1), name), *c;
    for (c = s; *c; c++) if (*c == '\\') *c = '/';
    return s;
}

/* The whole file as a string, or NULL when it cannot be read. */
static char *read_file(const char *name) {
    char *path = unix_path(name), *buf;
    FILE *f = fopen(path, "rb");
    long len;
    free(path);
    if (!f) return NULL;
    fseek(f, 0, SEEK_END); len = ftell(f); fseek(f, 0, SEEK_SET);
    buf = malloc(len + 1);
    buf[fread(buf, 1, len, f)] = 0;
    fclose(f);
    return buf;
}

static void trim(const char **b, const char **e) {
    while (*b < *e && isspace((unsigned char)**b)) (*b)++;
    while (*e > *b && isspace((unsigned char)(*e)[-1])) (*e)--;
}

/* Section and key names match without regard to case, as on Windows. */
static int same(const char *b, const char *e, const char *name) {
    size_t n = strlen(name);
    return (size_t)(e - b) == n && strncasecmp(b, name, n) == 0;
}

/* The line [b, e) is 1 for a [section] header, 2 for key=value, 0 otherwise; fills the name and value. */
static int parse(const char *b, const char *e, const char **nb, const char **ne, const char **vb, const char **ve) {
    const char *c;
    trim(&b, &e);
    if (b < e && *b == '[') {
        for (c = b + 1; c < e && *c != ']'; c++);
        *nb = b + 1; *ne = c; trim(nb, ne);
        return 1;
    }
    for (c = b; c < e && *c != '='; c++);
    if (c == e) return 0;
    *nb = b; *ne = c; trim(nb, ne);
    *vb = c + 1; *ve = e; trim(vb, ve);
    return 2;
}

int GetPrivateProfileStringA(const char *sec, const char *key, const char *def, char *out, int size, const char *file) {
    char *buf = file ? read_file(file) : NULL;
    const char *val = def ? def : "", *vend = val + strlen(val), *p, *e, *nb, *ne, *vb, *ve;
    int in = 0, kind, n = 0;
    while (vend > val && vend[-1] == ' ') vend--;
    for (p = buf; p && *p && sec && key; p = *e ? e + 1 : e) {
        if (!(e = strchr(p, '\n'))) e = p + strlen(p);
        kind = parse(p, e, &nb, &ne, &vb, &ve);
        if (kind == 1) in = same(nb, ne, sec);
        else if (kind == 2 && in && same(nb, ne, key)) {
            if (ve - vb >= 2 && (*vb == '"' || *vb == '\'') && ve[-1] == *vb) { vb++; ve--; }
            val = vb; vend = ve;
            break;
        }
    }
    if (size > 0) {
        n = vend - val < size - 1 ? (int)(vend - val) : size - 1;
        memcpy(out, val, n);
        out[n] = 0;
    }
    free(buf);
    return n;
}

int GetPrivateProfileIntA(const char *sec, const char *key, int def, const char *file) {
    char s[64];
    if (!GetPrivateProfileStringA(sec, key, "", s, sizeof s, file)) return def;
    return (int)strtol(s, NULL, 10);
}

/* A NULL value deletes the key, a NULL key the section. All three NULL asks Windows to flush its cached
   copy of the file; nothing is cached here. */
int WritePrivateProfileStringA(const char *sec, const char *key, const char *val, const char *file) {
    char *buf, *out, *path;
    const char *p, *e, *nb, *ne, *vb, *ve;
    long o = 0, ins = -1, n;
    int in = 0, done = 0, kind;
    FILE *f;
    if (!sec || !file) return !sec && !key && !val;
    if (!(buf = read_file(file))) buf = calloc(1, 1);
    out = malloc(strlen(buf) + strlen(sec) + (key ? strlen(key) : 0) + (val ? strlen(val) : 0) + 16);
    for (p = buf; *p; p = e) {
        e = strchr(p, '\n');
        e = e ? e + 1 : p + strlen(p);
        kind = parse(p, e, &nb, &ne, &vb, &ve);
        if (kind == 1) in = same(nb, ne, sec);
        if (in && !key) continue;
        if (in && kind == 2 && same(nb, ne, key)) {
            if (val && !done) { memcpy(out + o, p, ne - p); o += ne - p; o += sprintf(out + o, "=%s\n", val); }
            done = 1;
            continue;
        }
        memcpy(out + o, p, e - p); o += e - p;
        if (e[-1] != '\n') out[o++] = '\n';
        if (in && kind) ins = o;
    }
    if (key && val && !done) {
        if (ins < 0) { if (o) out[o++] = '\n'; o += sprintf(out + o, "[%s]\n", sec); ins = o; }
        n = strlen(key) + strlen(val) + 2;
        memmove(out + ins + n, out + ins, o - ins);
        memcpy(out + ins, key, strlen(key));
        out[ins + strlen(key)] = '=';
        memcpy(out + ins + strlen(key) + 1, val, strlen(val));
        out[ins + n - 1] = '\n';
        o += n;
    }
    path = unix_path(file);
    f = fopen(path, "wb");
    if (f) { fwrite(out, 1, o, f); fclose(f); }
    free(path); free(out); free(buf);
    return f != NULL;
}

/* SystemUtilities declares the string pointers As Integer. */
int lstrlenW(int p) {
    const uint16_t *s = (const uint16_t *)(uintptr_t)(uint32_t)p;
    int n = 0;
    if (s) while (s[n]) n++;
    return n;
}

/* The destination is a ByVal String that Mono hands over as UTF-8 and reads back as that many bytes
   (the caller sizes it to lstrlenW(src) characters), so the UTF-16 text is written as UTF-8, as many
   whole characters as fit. */
int lstrcpyW(char *dst, int src) {
    const uint16_t *s = (const uint16_t *)(uintptr_t)(uint32_t)src;
    int len = lstrlenW(src), i, n, k, j, o = 0;
    uint32_t c;
    for (i = 0; i < len; i += n) {
        c = s[i]; n = 1;
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < len && s[i + 1] >= 0xDC00 && s[i + 1] < 0xE000) {
            c = 0x10000 + ((c - 0xD800) << 10) + (s[i + 1] - 0xDC00); n = 2;
        }
        k = c < 0x80 ? 1 : c < 0x800 ? 2 : c < 0x10000 ? 3 : 4;
        if (o + k > len) break;
        for (j = k - 1; j > 0; j--, c >>= 6) dst[o + j] = (char)(0x80 | (c & 0x3F));
        dst[o] = (char)(k == 1 ? c : (0xF00 >> k) | c);
        o += k;
    }
    dst[o] = 0;
    return (int)(uintptr_t)dst;
}

/* A fixed drive (3) for a path that exists, no root directory (1) otherwise; NULL is the current directory. */
int GetDriveType(const char *root) {
    struct stat st;
    char *path;
    int r;
    if (!root) return 3;
    path = unix_path(root);
    r = stat(path, &st) == 0 ? 3 : 1;
    free(path);
    return r;
}
