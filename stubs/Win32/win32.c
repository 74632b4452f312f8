/* Stand-in for the Windows DLLs kernel32/advapi32/user32/gdi32/shell32/ole32 that the project calls through Declare/DllImport, since Windows DLLs are not to be had here. */
/*
 * One native library that Mono's dllmap (build/mono.config, named by MONO_CONFIG) points those DLL
 * names at. Only the functions that the project's Declares name and its jobs reach, each doing its
 * work on Linux:
 *   advapi32  RegOpenKeyExA RegCreateKeyExA RegCloseKey RegQueryValueExA RegQueryValueA
 *             RegEnumKeyExA RegEnumKeyA RegEnumValueA RegSetValueExA, over the same files that
 *             Mono's Microsoft.Win32.Registry uses (CurrentUser under ~/.mono/registry, the other
 *             hives under $MONO_REGISTRY_PATH or /etc/mono/registry; key folders lower-case, values
 *             in values.xml in Mono's format).
 *   kernel32  WritePrivateProfileStringA GetPrivateProfileStringA GetProfileStringA
 *             SetFileAttributesA GetTempFileNameA GetWindowsDirectoryA CopyFileA
 *             GetUserDefaultLangID GetUserDefaultLCID GetThreadLocale GetLocaleInfoA Sleep
 *   user32    GetDC ReleaseDC      gdi32  GetDeviceCaps      shell32  ShellExecuteA
 *   ole32     CoInitialize CoInitializeEx CoUninitialize CoCreateInstance, which hands the CLSID
 *             to a factory that managed code registers with Win32StandIn_SetComFactory.
 * File names from the Windows side may use '\' and drive letters; they are mapped like
 * MONO_IOMAP=all does (separators, drive letter dropped, case-insensitive match of existing parts).
 */
#define _GNU_SOURCE
#include <ctype.h>
#include <dirent.h>
#include <errno.h>
#include <fcntl.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <sys/types.h>
#include <sys/wait.h>
#include <time.h>
#include <unistd.h>

#define EXPORT __attribute__((visibility("default")))
typedef int32_t LONG;
typedef uint32_t DWORD;

#define ERROR_SUCCESS 0
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_ACCESS_DENIED 5
#define ERROR_INVALID_HANDLE 6
#define ERROR_INVALID_PARAMETER 87
#define ERROR_MORE_DATA 234
#define ERROR_NO_MORE_ITEMS 259

#define REG_SZ 1
#define REG_EXPAND_SZ 2
#define REG_BINARY 3
#define REG_DWORD 4
#define REG_MULTI_SZ 7
#define REG_QWORD 11

/* ------------------------------------------------------------------ paths */

/* Maps a Windows-style path to the file system: '\' -> '/', "C:" dropped, and each part that does
   not exist as written is matched case-insensitively in its folder, as MONO_IOMAP=all does. */
static void map_path(const char *win, char *out, size_t n)
{
    char tmp[4096];
    size_t i, len;
    if (isalpha((unsigned char)win[0]) && win[1] == ':') win += 2;
    snprintf(tmp, sizeof tmp, "%s", win);
    for (i = 0; tmp[i]; i++) if (tmp[i] == '\\') tmp[i] = '/';
    out[0] = 0;
    if (tmp[0] == '/') snprintf(out, n, "/");
    len = strlen(out);
    for (char *save = NULL, *part = strtok_r(tmp, "/", &save); part; part = strtok_r(NULL, "/", &save)) {
        char cand[4096];
        struct stat st;
        snprintf(cand, sizeof cand, "%s%s%s", out, (len && out[len - 1] != '/') ? "/" : "", part);
        if (lstat(cand, &st) != 0) {
            DIR *d = opendir(len ? out : ".");
            struct dirent *e;
            while (d && (e = readdir(d)))
                if (strcasecmp(e->d_name, part) == 0) {
                    snprintf(cand, sizeof cand, "%s%s%s", out, (len && out[len - 1] != '/') ? "/" : "", e->d_name);
                    break;
                }
            if (d) closedir(d);
        }
        snprintf(out, n, "%s", cand);
        len = strlen(out);
    }
}

/* Copies s (len bytes) and a NUL into buf of size cb; Windows-style "returns needed size". */
static LONG put_bytes(const void *s, DWORD len, void *buf, DWORD *cb)
{
    DWORD have = cb ? *cb : 0;
    if (cb) *cb = len;
    if (!buf) return ERROR_SUCCESS;
    if (len > have) return ERROR_MORE_DATA;
    memcpy(buf, s, len);
    return ERROR_SUCCESS;
}

/* --------------------------------------------------------------- registry */

typedef struct { char *name; DWORD type; unsigned char *data; DWORD len; } Val;
typedef struct { Val *v; int n; } Vals;

static const char *hive_names[] = { "ClassesRoot", "CurrentUser", "LocalMachine", "Users",
                                    "PerformanceData", "CurrentConfig", "DynData" };
static struct { int used; int hive; char *path; } keys[4096];

/* Directory of a hive, as Mono's KeyHandler chooses it. */
static void hive_dir(int hive, char *out, size_t n)
{
    const char *home = getenv("HOME"), *machine = getenv("MONO_REGISTRY_PATH");
    if (hive == 1) snprintf(out, n, "%s/.mono/registry/%s", home ? home : "/tmp", hive_names[hive]);
    else snprintf(out, n, "%s/%s", machine ? machine : MONO_MACHINE_REGISTRY, hive_names[hive]);
}

/* Resolves hkey (predefined or from the table) into hive and relative path. */
static int key_of(uint32_t hkey, int *hive, const char **path)
{
    if (hkey >= 0x80000000u && hkey <= 0x80000006u) { *hive = hkey - 0x80000000u; *path = ""; return 1; }
    if (hkey == 0 || hkey > sizeof keys / sizeof keys[0] || !keys[hkey - 1].used) return 0;
    *hive = keys[hkey - 1].hive; *path = keys[hkey - 1].path;
    return 1;
}

/* "Software\\Pelrenor" under path -> "path/software/pelrenor" (Mono's ToUnix: '\' -> '/', lower). */
static void join_key(const char *path, const char *sub, char *out, size_t n)
{
    size_t k = snprintf(out, n, "%s", path);
    int sep = k > 0;
    for (; sub && *sub && k + 2 < n; sub++) {
        if (*sub == '\\' || *sub == '/') { sep = k > 0; continue; }
        if (sep) { out[k++] = '/'; sep = 0; }
        out[k++] = (char)tolower((unsigned char)*sub);
    }
    out[k] = 0;
}

static void full_dir(int hive, const char *path, char *out, size_t n)
{
    char root[4096];
    hive_dir(hive, root, sizeof root);
    snprintf(out, n, "%s%s%s", root, *path ? "/" : "", path);
}

static int is_dir(const char *p) { struct stat st; return stat(p, &st) == 0 && S_ISDIR(st.st_mode); }

static uint32_t new_handle(int hive, const char *path)
{
    for (size_t i = 0; i < sizeof keys / sizeof keys[0]; i++)
        if (!keys[i].used) { keys[i].used = 1; keys[i].hive = hive; keys[i].path = strdup(path); return i + 1; }
    return 0;
}

static const char b64[] = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/";

static DWORD unbase64(const char *s, unsigned char *out)
{
    DWORD n = 0, bits = 0, acc = 0;
    for (; *s && *s != '='; s++) {
        const char *p = strchr(b64, *s);
        if (!p || !*s) continue;
        acc = (acc << 6) | (DWORD)(p - b64); bits += 6;
        if (bits >= 8) { bits -= 8; out[n++] = (unsigned char)(acc >> bits); }
    }
    return n;
}

static void put_base64(FILE *f, const unsigned char *d, DWORD n)
{
    for (DWORD i = 0; i < n; i += 3) {
        DWORD v = d[i] << 16 | (i + 1 < n ? d[i + 1] << 8 : 0) | (i + 2 < n ? d[i + 2] : 0);
        fputc(b64[v >> 18 & 63], f); fputc(b64[v >> 12 & 63], f);
        fputc(i + 1 < n ? b64[v >> 6 & 63] : '=', f); fputc(i + 2 < n ? b64[v & 63] : '=', f);
    }
}

/* XML text -> plain text, in place. */
static char *unescape(char *s)
{
    char *r = s, *w = s;
    static const struct { const char *e; char c; } ents[] = {
        { "&lt;", '<' }, { "&gt;", '>' }, { "&amp;", '&' }, { "&quot;", '"' }, { "&apos;", '\'' } };
    while (*r) {
        size_t i, done = 0;
        if (*r == '&') {
            for (i = 0; i < 5 && !done; i++)
                if (!strncmp(r, ents[i].e, strlen(ents[i].e))) { *w++ = ents[i].c; r += strlen(ents[i].e); done = 1; }
            if (!done && r[1] == '#') {
                char *end;
                long c = r[2] == 'x' ? strtol(r + 3, &end, 16) : strtol(r + 2, &end, 10);
                if (*end == ';') {
                    if (c < 0x80) *w++ = (char)c;
                    else if (c < 0x800) { *w++ = 0xC0 | c >> 6; *w++ = 0x80 | (c & 63); }
                    else if (c < 0x10000) { *w++ = 0xE0 | c >> 12; *w++ = 0x80 | (c >> 6 & 63); *w++ = 0x80 | (c & 63); }
                    else { *w++ = 0xF0 | c >> 18; *w++ = 0x80 | (c >> 12 & 63); *w++ = 0x80 | (c >> 6 & 63); *w++ = 0x80 | (c & 63); }
                    r = end + 1; done = 1;
                }
            }
        }
        if (!done) *w++ = *r++;
    }
    *w = 0;
    return s;
}

static void put_escaped(FILE *f, const char *s, size_t n)
{
    for (size_t i = 0; i < n && s[i]; i++)
        switch (s[i]) {
        case '<': fputs("&lt;", f); break;
        case '>': fputs("&gt;", f); break;
        case '&': fputs("&amp;", f); break;
        case '"': fputs("&quot;", f); break;
        case '\'': fputs("&apos;", f); break;
        default: fputc(s[i], f);
        }
}

static void free_vals(Vals *vs)
{
    for (int i = 0; i < vs->n; i++) { free(vs->v[i].name); free(vs->v[i].data); }
    free(vs->v); vs->v = NULL; vs->n = 0;
}

/* Reads dir/values.xml (Mono's format: <values><value name=".." type="string|expand|int|qword|
   bytearray|string-array">..</value></values>) into Windows-style typed data. */
static void load_vals(const char *dir, Vals *vs)
{
    char file[4200], *xml, *p;
    long size;
    FILE *f;
    vs->v = NULL; vs->n = 0;
    snprintf(file, sizeof file, "%s/values.xml", dir);
    if (!(f = fopen(file, "rb"))) return;
    fseek(f, 0, SEEK_END); size = ftell(f); fseek(f, 0, SEEK_SET);
    xml = calloc(1, size + 1);
    if (fread(xml, 1, size, f) != (size_t)size) size = 0;
    fclose(f);
    xml[size] = 0;
    for (p = xml; (p = strstr(p, "<value")); ) {
        char *name = NULL, *type = NULL, *body = NULL, *end;
        Val v = { 0 };
        if (!isspace((unsigned char)p[6]) && p[6] != '>' && p[6] != '/') { p += 6; continue; }
        p += 6;
        for (;;) {                                  /* attributes */
            char *an, q;
            while (isspace((unsigned char)*p)) p++;
            if (*p == '/' || *p == '>' || !*p) break;
            an = p;
            while (*p && *p != '=' && !isspace((unsigned char)*p)) p++;
            end = p;
            while (isspace((unsigned char)*p) || *p == '=') p++;
            q = *p++;
            *end = 0;
            if (!strcmp(an, "name")) name = p; else if (!strcmp(an, "type")) type = p;
            while (*p && *p != q) p++;
            if (*p) *p++ = 0;
        }
        if (*p == '/') { body = ""; p += 2; }
        else if (*p == '>') {
            body = ++p;
            if (!(end = strstr(p, "</value>"))) break;
            *end = 0; p = end + 8;
        } else break;
        if (!name || !type) continue;
        v.name = strdup(unescape(name));
        if (!strcmp(type, "int") || !strcmp(type, "qword")) {
            long long x = strtoll(body, NULL, 10);
            v.type = type[0] == 'i' ? REG_DWORD : REG_QWORD;
            v.len = v.type == REG_DWORD ? 4 : 8;
            v.data = malloc(8);
            if (v.type == REG_DWORD) { int32_t d = (int32_t)x; memcpy(v.data, &d, 4); }
            else memcpy(v.data, &x, 8);
        } else if (!strcmp(type, "bytearray")) {
            v.type = REG_BINARY;
            v.data = malloc(strlen(body) + 1);
            v.len = unbase64(body, v.data);
        } else if (!strcmp(type, "string-array")) {
            char *s = body, *e;
            v.type = REG_MULTI_SZ;
            v.data = malloc(strlen(body) + 2);
            while ((s = strstr(s, "<string"))) {
                s += 7;
                if (*s == '/') { s++; continue; }    /* <string/>: empty entry, ends the list */
                if (*s++ != '>' || !(e = strstr(s, "</string>"))) break;
                *e = 0; unescape(s);
                memcpy(v.data + v.len, s, strlen(s) + 1); v.len += strlen(s) + 1;
                s = e + 9;
            }
            v.data[v.len++] = 0;
        } else {                                    /* "string", "expand" */
            v.type = !strcmp(type, "expand") ? REG_EXPAND_SZ : REG_SZ;
            unescape(body);
            v.data = (unsigned char *)strdup(body);
            v.len = strlen(body) + 1;
        }
        vs->v = realloc(vs->v, (vs->n + 1) * sizeof(Val));
        vs->v[vs->n++] = v;
    }
    free(xml);
}

/* Writes the values back in Mono's format (through a temporary file and rename). */
static LONG save_vals(const char *dir, const Vals *vs)
{
    char file[4200], tmpf[4300];
    FILE *f;
    snprintf(file, sizeof file, "%s/values.xml", dir);
    snprintf(tmpf, sizeof tmpf, "%s/.values.xml.%d", dir, (int)getpid());
    if (!(f = fopen(tmpf, "w"))) return ERROR_ACCESS_DENIED;
    fputs("<values>\n", f);
    for (int i = 0; i < vs->n; i++) {
        const Val *v = &vs->v[i];
        static const char *tn[] = { "bytearray", "string", "expand", "bytearray", "int" };
        const char *t = v->type == REG_QWORD ? "qword" : v->type == REG_MULTI_SZ ? "string-array"
                        : v->type <= REG_DWORD ? tn[v->type] : "bytearray";
        fputs("<value name=\"", f); put_escaped(f, v->name, strlen(v->name));
        fprintf(f, "\"\ntype=\"%s\">", t);
        if (v->type == REG_DWORD) { int32_t d; memcpy(&d, v->data, 4); fprintf(f, "%d", d); }
        else if (v->type == REG_QWORD) { long long q; memcpy(&q, v->data, 8); fprintf(f, "%lld", q); }
        else if (v->type == REG_SZ || v->type == REG_EXPAND_SZ) put_escaped(f, (char *)v->data, v->len);
        else if (v->type == REG_MULTI_SZ) {
            fputs("\n", f);
            for (DWORD o = 0; o < v->len && v->data[o]; o += strlen((char *)v->data + o) + 1) {
                fputs("<string>", f); put_escaped(f, (char *)v->data + o, v->len - o); fputs("</string>\n", f);
            }
        } else put_base64(f, v->data, v->len);
        fputs("</value>\n", f);
    }
    fputs("</values>\n", f);
    if (fclose(f) != 0 || rename(tmpf, file) != 0) { unlink(tmpf); return ERROR_ACCESS_DENIED; }
    return ERROR_SUCCESS;
}

/* Value by name, case-insensitive as on Windows ("" or NULL is the default value). */
static Val *find_val(Vals *vs, const char *name)
{
    if (!name) name = "";
    for (int i = 0; i < vs->n; i++) if (!strcmp(vs->v[i].name, name)) return &vs->v[i];
    for (int i = 0; i < vs->n; i++) if (!strcasecmp(vs->v[i].name, name)) return &vs->v[i];
    return NULL;
}

/* Directory of (hkey, sub); 0 on success. */
static LONG key_dir(uint32_t hkey, const char *sub, int *hive, char *rel, size_t nrel, char *dir, size_t ndir)
{
    const char *path;
    if (!key_of(hkey, hive, &path)) return ERROR_INVALID_HANDLE;
    join_key(path, sub, rel, nrel);
    full_dir(*hive, rel, dir, ndir);
    return ERROR_SUCCESS;
}

EXPORT LONG RegOpenKeyExA(uint32_t hkey, const char *sub, DWORD opts, DWORD sam, uint32_t *result)
{
    char rel[4096], dir[4096];
    int hive;
    LONG r = key_dir(hkey, sub, &hive, rel, sizeof rel, dir, sizeof dir);
    (void)opts; (void)sam;
    if (result) *result = 0;
    if (r) return r;
    if (*rel && !is_dir(dir)) return ERROR_FILE_NOT_FOUND;
    if (!result) return ERROR_INVALID_PARAMETER;
    return (*result = new_handle(hive, rel)) ? ERROR_SUCCESS : ERROR_INVALID_HANDLE;
}

EXPORT LONG RegCreateKeyExA(uint32_t hkey, const char *sub, DWORD reserved, const char *cls, DWORD opts,
                            DWORD sam, void *security, uint32_t *result, DWORD *disposition)
{
    char rel[4096], dir[4096];
    int hive;
    LONG r = key_dir(hkey, sub, &hive, rel, sizeof rel, dir, sizeof dir);
    (void)reserved; (void)cls; (void)opts; (void)sam; (void)security;
    if (r) return r;
    if (disposition) *disposition = is_dir(dir) ? 2 : 1;     /* REG_OPENED_EXISTING_KEY : REG_CREATED_NEW_KEY */
    for (char *s = dir + 1; ; s++)                           /* mkdir -p */
        if (*s == '/' || !*s) {
            char c = *s;
            *s = 0;
            if (mkdir(dir, 0777) != 0 && errno != EEXIST) return ERROR_ACCESS_DENIED;
            if (!(*s = c)) break;
        }
    if (!result) return ERROR_INVALID_PARAMETER;
    return (*result = new_handle(hive, rel)) ? ERROR_SUCCESS : ERROR_INVALID_HANDLE;
}

EXPORT LONG RegCloseKey(uint32_t hkey)
{
    if (hkey >= 0x80000000u && hkey <= 0x80000006u) return ERROR_SUCCESS;
    if (hkey == 0 || hkey > sizeof keys / sizeof keys[0] || !keys[hkey - 1].used) return ERROR_INVALID_HANDLE;
    keys[hkey - 1].used = 0;
    free(keys[hkey - 1].path);
    return ERROR_SUCCESS;
}

EXPORT LONG RegQueryValueExA(uint32_t hkey, const char *name, DWORD *reserved, DWORD *type, void *data, DWORD *cb)
{
    char rel[4096], dir[4096];
    int hive;
    Vals vs;
    Val *v;
    LONG r = key_dir(hkey, "", &hive, rel, sizeof rel, dir, sizeof dir);
    (void)reserved;
    if (r) return r;
    load_vals(dir, &vs);
    if (!(v = find_val(&vs, name))) r = ERROR_FILE_NOT_FOUND;
    else {
        if (type) *type = v->type;
        r = put_bytes(v->data, v->len, data, cb);
    }
    free_vals(&vs);
    return r;
}

/* The default value of the subkey sub (of hkey itself when sub is empty); a key without one
   gives an empty string, as on Windows. */
EXPORT LONG RegQueryValueA(uint32_t hkey, const char *sub, char *data, LONG *cb)
{
    uint32_t h = hkey;
    LONG r = ERROR_SUCCESS;
    if (sub && *sub && (r = RegOpenKeyExA(hkey, sub, 0, 1, &h))) return r;
    r = RegQueryValueExA(h, "", NULL, NULL, data, (DWORD *)cb);
    if (h != hkey) RegCloseKey(h);
    if (r == ERROR_FILE_NOT_FOUND) r = put_bytes("", 1, data, (DWORD *)cb);
    return r;
}

static int cmp_names(const void *a, const void *b) { return strcasecmp(*(char *const *)a, *(char *const *)b); }

/* Name of the index-th subkey (sorted), its mtime through *mtime. */
static LONG nth_subkey(uint32_t hkey, DWORD index, char *name, size_t n, time_t *mtime)
{
    char rel[4096], dir[4096], **names = NULL;
    size_t cnt = 0;
    int hive;
    DIR *d;
    struct dirent *e;
    LONG r = key_dir(hkey, "", &hive, rel, sizeof rel, dir, sizeof dir);
    if (r) return r;
    if ((d = opendir(dir))) {
        while ((e = readdir(d))) {
            char p[4400];
            if (e->d_name[0] == '.' || !strcmp(e->d_name, "volatile-keys")) continue;
            snprintf(p, sizeof p, "%s/%s", dir, e->d_name);
            if (!is_dir(p)) continue;
            names = realloc(names, (cnt + 1) * sizeof *names);
            names[cnt++] = strdup(e->d_name);
        }
        closedir(d);
    }
    qsort(names, cnt, sizeof *names, cmp_names);
    r = index < cnt ? ERROR_SUCCESS : ERROR_NO_MORE_ITEMS;
    if (!r) {
        struct stat st;
        char p[4400];
        snprintf(name, n, "%s", names[index]);
        snprintf(p, sizeof p, "%s/%s", dir, names[index]);
        *mtime = stat(p, &st) == 0 ? st.st_mtime : 0;
    }
    for (size_t i = 0; i < cnt; i++) free(names[i]);
    free(names);
    return r;
}

EXPORT LONG RegEnumKeyExA(uint32_t hkey, DWORD index, char *name, DWORD *cchName, DWORD *reserved,
                          char *cls, DWORD *cchClass, uint32_t *filetime)
{
    char sub[1024];
    time_t mt;
    DWORD len;
    LONG r = nth_subkey(hkey, index, sub, sizeof sub, &mt);
    (void)reserved;
    if (r) return r;
    len = strlen(sub);
    if (!cchName || len + 1 > *cchName) { if (cchName) *cchName = len; return ERROR_MORE_DATA; }
    memcpy(name, sub, len + 1);
    *cchName = len;
    if (cls && cchClass && *cchClass) cls[0] = 0;
    if (cchClass) *cchClass = 0;
    if (filetime) {                                          /* 100 ns ticks since 1601 */
        uint64_t ft = ((uint64_t)mt + 11644473600ULL) * 10000000ULL;
        filetime[0] = (uint32_t)ft; filetime[1] = (uint32_t)(ft >> 32);
    }
    return ERROR_SUCCESS;
}

EXPORT LONG RegEnumKeyA(uint32_t hkey, DWORD index, char *name, DWORD cbName)
{
    char sub[1024];
    time_t mt;
    LONG r = nth_subkey(hkey, index, sub, sizeof sub, &mt);
    if (r) return r;
    if (strlen(sub) + 1 > cbName) return ERROR_MORE_DATA;
    memcpy(name, sub, strlen(sub) + 1);
    return ERROR_SUCCESS;
}

EXPORT LONG RegEnumValueA(uint32_t hkey, DWORD index, char *name, DWORD *cchName, DWORD *reserved,
                          DWORD *type, void *data, DWORD *cb)
{
    char rel[4096], dir[4096];
    int hive;
    Vals vs;
    LONG r = key_dir(hkey, "", &hive, rel, sizeof rel, dir, sizeof dir);
    (void)reserved;
    if (r) return r;
    load_vals(dir, &vs);
    if (index >= (DWORD)vs.n) r = ERROR_NO_MORE_ITEMS;
    else {
        Val *v = &vs.v[index];
        DWORD len = strlen(v->name);
        if (!cchName || len + 1 > *cchName) { if (cchName) *cchName = len; r = ERROR_MORE_DATA; }
        else {
            memcpy(name, v->name, len + 1);
            *cchName = len;
            if (type) *type = v->type;
            if (data || cb) r = put_bytes(v->data, v->len, data, cb);
        }
    }
    free_vals(&vs);
    return r;
}

EXPORT LONG RegSetValueExA(uint32_t hkey, const char *name, DWORD reserved, DWORD type, const void *data, DWORD cb)
{
    char rel[4096], dir[4096];
    int hive;
    Vals vs;
    Val *v, nv = { 0 };
    LONG r = key_dir(hkey, "", &hive, rel, sizeof rel, dir, sizeof dir);
    (void)reserved;
    if (r) return r;
    if ((type == REG_DWORD && cb < 4) || (type == REG_QWORD && cb < 8) || (!data && cb)) return ERROR_INVALID_PARAMETER;
    nv.type = type;
    if (type == REG_SZ || type == REG_EXPAND_SZ) {
        nv.len = data ? strnlen(data, cb ? cb : (DWORD)-1) : 0;
        nv.data = calloc(1, nv.len + 1);
        if (nv.len) memcpy(nv.data, data, nv.len);
        nv.len++;
    } else {
        if (type != REG_DWORD && type != REG_QWORD && type != REG_MULTI_SZ) nv.type = REG_BINARY;
        nv.len = type == REG_DWORD ? 4 : type == REG_QWORD ? 8 : cb;
        nv.data = calloc(1, nv.len + 2);
        if (nv.len) memcpy(nv.data, data, nv.len);
    }
    load_vals(dir, &vs);
    if ((v = find_val(&vs, name))) { free(v->data); v->type = nv.type; v->data = nv.data; v->len = nv.len; }
    else {
        nv.name = strdup(name ? name : "");
        vs.v = realloc(vs.v, (vs.n + 1) * sizeof(Val));
        vs.v[vs.n++] = nv;
    }
    r = is_dir(dir) ? save_vals(dir, &vs) : ERROR_FILE_NOT_FOUND;
    free_vals(&vs);
    return r;
}

/* -------------------------------------------------------------- INI files */

static void windows_dir(char *out, size_t n)
{
    const char *w = getenv("WINDIR"), *h = getenv("HOME");
    snprintf(out, n, "%s", w && *w ? w : h && *h ? h : "/tmp");
}

static void ini_path(const char *file, char *out, size_t n)
{
    char win[4096];
    if (!strchr(file, '/') && !strchr(file, '\\')) {
        windows_dir(win, sizeof win);
        snprintf(win + strlen(win), sizeof win - strlen(win), "/%s", file);
        file = win;
    }
    map_path(file, out, n);
}

typedef struct { char **l; int n; } Lines;

static void read_lines(const char *path, Lines *ls)
{
    FILE *f = fopen(path, "r");
    char *line = NULL;
    size_t cap = 0;
    ssize_t k;
    ls->l = NULL; ls->n = 0;
    if (!f) return;
    while ((k = getline(&line, &cap, f)) >= 0) {
        while (k > 0 && (line[k - 1] == '\n' || line[k - 1] == '\r')) line[--k] = 0;
        ls->l = realloc(ls->l, (ls->n + 1) * sizeof(char *));
        ls->l[ls->n++] = strdup(line);
    }
    free(line);
    fclose(f);
}

static void free_lines(Lines *ls) { for (int i = 0; i < ls->n; i++) free(ls->l[i]); free(ls->l); }

/* Trimmed copy of s[0..n). */
static char *trimmed(const char *s, size_t n, char *out, size_t on)
{
    while (n && isspace((unsigned char)*s)) { s++; n--; }
    while (n && isspace((unsigned char)s[n - 1])) n--;
    snprintf(out, on, "%.*s", (int)n, s);
    return out;
}

/* Section name of a "[name]" line, or NULL. */
static char *section_of(const char *line, char *out, size_t n)
{
    const char *s = line, *e;
    while (isspace((unsigned char)*s)) s++;
    if (*s != '[' || !(e = strchr(s, ']'))) return NULL;
    return trimmed(s + 1, e - s - 1, out, n);
}

/* Key name of a "key=value" line, or NULL. */
static char *key_of_line(const char *line, char *out, size_t n)
{
    const char *eq = strchr(line, '=');
    if (!eq || *line == ';') return NULL;
    return trimmed(line, eq - line, out, n);
}

EXPORT int32_t WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char path[4096], buf[1024];
    Lines ls;
    int start = -1, end, i, keyline = -1;
    FILE *f;
    if (!app || !file) return 0;
    ini_path(file, path, sizeof path);
    read_lines(path, &ls);
    for (i = 0; i < ls.n && start < 0; i++)
        if (section_of(ls.l[i], buf, sizeof buf) && !strcasecmp(buf, app)) start = i;
    for (end = start + 1; start >= 0 && end < ls.n && !section_of(ls.l[end], buf, sizeof buf); end++)
        if (key && keyline < 0 && key_of_line(ls.l[end], buf, sizeof buf) && !strcasecmp(buf, key)) keyline = end;
    if (!(f = fopen(path, "w"))) { free_lines(&ls); return 0; }
    for (i = 0; i < ls.n; i++) {
        if (start >= 0 && !key && i >= start && i < end) continue;          /* section deleted */
        if (i == keyline) { if (value) fprintf(f, "%s=%s\r\n", key, value); continue; }
        fprintf(f, "%s\r\n", ls.l[i]);
        if (key && value && keyline < 0 && start >= 0) {                    /* new key: after the section's last entry */
            int last = end - 1;
            while (last > start && !*ls.l[last]) last--;
            if (i == last) fprintf(f, "%s=%s\r\n", key, value);
        }
    }
    if (start < 0 && key && value) fprintf(f, "[%s]\r\n%s=%s\r\n", app, key, value);
    free_lines(&ls);
    return fclose(f) == 0;
}

/* Copies text (len bytes) into ret of size n, Windows-style: a string is cut to n - 1; a list
   (NUL-separated, len counting its final NUL) is cut to n - 2 and ends in two NULs. */
static DWORD give(char *ret, DWORD n, const char *text, size_t len, int list)
{
    if (!ret || !n) return 0;
    if (list && len > n) { if (n < 2) { ret[0] = 0; return 0; } memcpy(ret, text, n - 2); ret[n - 2] = ret[n - 1] = 0; return n - 2; }
    if (list) { memcpy(ret, text, len); return len - 1; }
    if (len > n - 1) len = n - 1;
    memcpy(ret, text, len); ret[len] = 0;
    return len;
}

EXPORT int32_t GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *ret,
                                        int32_t size, const char *file)
{
    char path[4096], buf[1024], *list = NULL;
    size_t ll = 0;
    Lines ls;
    int insec = 0;
    DWORD r;
    if (!def) def = "";
    ini_path(file ? file : "win.ini", path, sizeof path);
    read_lines(path, &ls);
    for (int i = 0; i < ls.n; i++) {
        char *s = section_of(ls.l[i], buf, sizeof buf);
        if (s) {
            insec = app && !strcasecmp(s, app);
            if (!app) { list = realloc(list, ll + strlen(s) + 2); memcpy(list + ll, s, strlen(s) + 1); ll += strlen(s) + 1; }
        } else if (insec && key_of_line(ls.l[i], buf, sizeof buf)) {
            if (!key) { list = realloc(list, ll + strlen(buf) + 2); memcpy(list + ll, buf, strlen(buf) + 1); ll += strlen(buf) + 1; }
            else if (!strcasecmp(buf, key)) {
                char v[4096], *eq = strchr(ls.l[i], '=');
                size_t vl;
                trimmed(eq + 1, strlen(eq + 1), v, sizeof v);
                vl = strlen(v);
                if (vl >= 2 && (v[0] == '"' || v[0] == '\'') && v[vl - 1] == v[0]) { memmove(v, v + 1, vl - 2); v[vl -= 2] = 0; }
                r = give(ret, (DWORD)size, v, vl, 0);
                free_lines(&ls); free(list);
                return r;
            }
        }
    }
    free_lines(&ls);
    if (!app || !key) {
        list = realloc(list, ll + 1);
        list[ll] = 0;
        r = give(ret, (DWORD)size, list, ll + 1, 1);
        free(list);
        return r;
    }
    {
        size_t dl = strlen(def);                    /* the default loses its trailing blanks */
        while (dl && def[dl - 1] == ' ') dl--;
        return give(ret, (DWORD)size, def, dl, 0);
    }
}

EXPORT int32_t GetProfileStringA(const char *app, const char *key, const char *def, char *ret, int32_t size)
{
    return GetPrivateProfileStringA(app, key, def, ret, size, "win.ini");
}

/* ------------------------------------------------------------------ files */

EXPORT int32_t SetFileAttributesA(const char *file, DWORD attrs)
{
    char path[4096];
    struct stat st;
    if (!file) return 0;
    map_path(file, path, sizeof path);
    if (stat(path, &st) != 0) return 0;
    /* FILE_ATTRIBUTE_READONLY (1) takes the write bits away; without it the owner may write. */
    return chmod(path, (attrs & 1) ? (st.st_mode & 07555) : (st.st_mode | S_IWUSR)) == 0;
}

EXPORT uint32_t GetTempFileNameA(const char *dir, const char *prefix, uint32_t unique, char *out)
{
    char sep = (strchr(dir, '\\') && !strchr(dir, '/')) ? '\\' : '/';
    size_t dl = strlen(dir);
    int add_sep = dl && dir[dl - 1] != '/' && dir[dl - 1] != '\\';
    uint32_t u = unique & 0xFFFF, tries;
    if (!out) return 0;
    if (unique) {
        snprintf(out, 260, "%s%s%.3s%X.TMP", dir, add_sep ? (char[]){ sep, 0 } : "", prefix ? prefix : "", u);
        return unique;
    }
    u = ((uint32_t)time(NULL) ^ (uint32_t)getpid()) & 0xFFFF;
    for (tries = 0; tries < 0x10000; tries++, u = (u + 1) & 0xFFFF) {
        char path[4096];
        int fd;
        if (!u) continue;
        snprintf(out, 260, "%s%s%.3s%X.TMP", dir, add_sep ? (char[]){ sep, 0 } : "", prefix ? prefix : "", u);
        map_path(out, path, sizeof path);
        if ((fd = open(path, O_CREAT | O_EXCL | O_WRONLY, 0666)) >= 0) { close(fd); return u; }
        if (errno != EEXIST) break;
    }
    out[0] = 0;
    return 0;
}

EXPORT uint32_t GetWindowsDirectoryA(char *buf, uint32_t size)
{
    char dir[4096];
    windows_dir(dir, sizeof dir);
    if (strlen(dir) + 1 > size) return strlen(dir) + 1;
    memcpy(buf, dir, strlen(dir) + 1);
    return strlen(dir);
}

EXPORT int32_t CopyFileA(const char *from, const char *to, int32_t fail_if_exists)
{
    char src[4096], dst[4096], buf[65536];
    struct stat st;
    int in, outf, ok = 1;
    ssize_t k;
    map_path(from, src, sizeof src);
    map_path(to, dst, sizeof dst);
    if ((in = open(src, O_RDONLY)) < 0) return 0;
    fstat(in, &st);
    outf = open(dst, O_WRONLY | O_CREAT | O_TRUNC | (fail_if_exists ? O_EXCL : 0), st.st_mode & 0777);
    if (outf < 0) { close(in); return 0; }
    while (ok && (k = read(in, buf, sizeof buf)) > 0) ok = write(outf, buf, k) == k;
    close(in);
    return close(outf) == 0 && ok;
}

/* ----------------------------------------------------------------- locale */

static const struct { uint16_t id; const char *lang, *ctry, *name; } langs[] = {
    { 0x0409, "en", "US", "English" }, { 0x0809, "en", "GB", "English" }, { 0x0403, "ca", "ES", "Catalan" },
    { 0x0C0A, "es", "ES", "Spanish" }, { 0x040C, "fr", "FR", "French" }, { 0x0407, "de", "DE", "German" },
    { 0x0410, "it", "IT", "Italian" }, { 0x0816, "pt", "PT", "Portuguese" }, { 0x0416, "pt", "BR", "Portuguese" },
    { 0x0413, "nl", "NL", "Dutch" }, { 0x0411, "ja", "JP", "Japanese" }, { 0x0804, "zh", "CN", "Chinese" },
    { 0x0404, "zh", "TW", "Chinese" }, { 0x0412, "ko", "KR", "Korean" }, { 0x0419, "ru", "RU", "Russian" },
    { 0x0415, "pl", "PL", "Polish" }, { 0x0405, "cs", "CZ", "Czech" }, { 0x041D, "sv", "SE", "Swedish" },
    { 0x0406, "da", "DK", "Danish" }, { 0x040B, "fi", "FI", "Finnish" }, { 0x0414, "nb", "NO", "Norwegian" },
};
#define NLANGS (int)(sizeof langs / sizeof langs[0])

/* Index in langs of the user's locale (LC_ALL, LC_MESSAGES, LANG, e.g. "ca_ES.UTF-8"); English otherwise. */
static int user_lang(void)
{
    const char *vars[] = { "LC_ALL", "LC_MESSAGES", "LANG" }, *loc = NULL;
    int best = 0;
    for (int i = 0; i < 3 && !loc; i++) if (getenv(vars[i]) && *getenv(vars[i])) loc = getenv(vars[i]);
    if (!loc || strlen(loc) < 2) return 0;
    for (int i = NLANGS - 1; i >= 0; i--)
        if (!strncasecmp(loc, langs[i].lang, 2)) {
            if (loc[2] == '_' && !strncasecmp(loc + 3, langs[i].ctry, 2)) return i;
            if (!best || langs[i].id < langs[best].id) best = i;
        }
    return best;
}

EXPORT uint16_t GetUserDefaultLangID(void) { return langs[user_lang()].id; }
EXPORT uint32_t GetUserDefaultLCID(void) { return langs[user_lang()].id; }
EXPORT uint32_t GetThreadLocale(void) { return langs[user_lang()].id; }

/* LOCALE_ILANGUAGE, LOCALE_SENGLANGUAGE, LOCALE_SISO639LANGNAME, LOCALE_SISO3166CTRYNAME. */
EXPORT int32_t GetLocaleInfoA(uint32_t lcid, uint32_t type, char *buf, int32_t cch)
{
    char text[64];
    int i = 0;
    if (lcid == 0x400 || lcid == 0x800) lcid = langs[user_lang()].id;   /* LOCALE_USER_DEFAULT / SYSTEM_DEFAULT */
    while (i < NLANGS && langs[i].id != (lcid & 0xFFFF)) i++;
    if (i == NLANGS) return 0;
    switch (type & 0x7FFFFFFF) {
    case 0x0001: snprintf(text, sizeof text, "%04x", langs[i].id); break;
    case 0x1001: snprintf(text, sizeof text, "%s", langs[i].name); break;
    case 0x0059: snprintf(text, sizeof text, "%s", langs[i].lang); break;
    case 0x005A: snprintf(text, sizeof text, "%s", langs[i].ctry); break;
    default: return 0;
    }
    if (cch == 0) return strlen(text) + 1;
    if ((int32_t)strlen(text) + 1 > cch) return 0;
    memcpy(buf, text, strlen(text) + 1);
    return strlen(text) + 1;
}

EXPORT void Sleep(uint32_t ms)
{
    struct timespec ts = { ms / 1000, (long)(ms % 1000) * 1000000L };
    while (nanosleep(&ts, &ts) != 0 && errno == EINTR) ;
}

/* --------------------------------------------------------- user32 / gdi32 */

/* One screen device context; Mono's Windows Forms draws at 96 dots per inch. */
EXPORT uint32_t GetDC(uint32_t hwnd) { (void)hwnd; return 1; }
EXPORT int32_t ReleaseDC(uint32_t hwnd, uint32_t hdc) { (void)hwnd; return hdc == 1; }

EXPORT int32_t GetDeviceCaps(uint32_t hdc, int32_t index)
{
    (void)hdc;
    switch (index) {
    case 88: case 90: return 96;        /* LOGPIXELSX, LOGPIXELSY */
    case 12: return 32;                 /* BITSPIXEL */
    case 14: return 1;                  /* PLANES */
    default: return 0;
    }
}

/* ---------------------------------------------------------------- shell32 */

/* Opens file: an executable runs with the parameters, anything else goes to xdg-open. Returns a
   value above 32 on success, SE_ERR_FNF (2) when the file is not there. */
EXPORT uint32_t ShellExecuteA(uint32_t hwnd, const char *op, const char *file, const char *params,
                              const char *dir, int32_t show)
{
    char path[4096], wd[4096] = "";
    struct stat st;
    pid_t pid;
    (void)hwnd; (void)show; (void)op;
    if (!file) return 2;
    map_path(file, path, sizeof path);
    if (dir && *dir) map_path(dir, wd, sizeof wd);
    if (stat(path, &st) != 0 && !strstr(file, "://")) return 2;
    if ((pid = fork()) < 0) return 8;
    if (pid == 0) {                                  /* double fork: nothing left to reap */
        if (fork() != 0) _exit(0);
        if (*wd && chdir(wd) != 0) _exit(127);
        setsid();
        if (S_ISREG(st.st_mode) && access(path, X_OK) == 0)
            execl("/bin/sh", "sh", "-c", "exec \"$0\" $1", path, params ? params : "", (char *)NULL);
        else
            execlp("xdg-open", "xdg-open", strstr(file, "://") ? file : path, (char *)NULL);
        _exit(127);
    }
    waitpid(pid, NULL, 0);
    return 42;
}

/* ------------------------------------------------------------------ ole32 */

typedef struct { uint32_t d1; uint16_t d2, d3; uint8_t d4[8]; } GUID;
typedef int32_t (*ComFactory)(const GUID *clsid, const GUID *iid, void **ppv);
static ComFactory com_factory;

/* Managed code registers the function that makes the object of a CLSID (returns an HRESULT). */
EXPORT void Win32StandIn_SetComFactory(void *fn) { com_factory = (ComFactory)fn; }

EXPORT int32_t CoInitialize(void *reserved) { (void)reserved; return 0; }
EXPORT int32_t CoInitializeEx(void *reserved, uint32_t flags) { (void)reserved; (void)flags; return 0; }
EXPORT void CoUninitialize(void) {}

EXPORT int32_t CoCreateInstance(const GUID *clsid, void *outer, uint32_t ctx, const GUID *iid, void **ppv)
{
    (void)ctx;
    if (!ppv) return (int32_t)0x80004003;            /* E_POINTER */
    *ppv = NULL;
    if (outer) return (int32_t)0x80040110;           /* CLASS_E_NOAGGREGATION */
    if (!com_factory) return (int32_t)0x80040154;    /* REGDB_E_CLASSNOTREG */
    return com_factory(clsid, iid, ppv);
}
