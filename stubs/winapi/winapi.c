/*
 * winapi.c - stands in for the Windows kernel32 INI-file functions
 * (GetPrivateProfileString, WritePrivateProfileString) and the advapi32
 * registry functions (RegOpenKeyExA, RegQueryValueExA, RegSetValueExA,
 * RegCloseKey) so the LANDMAN add-in can run under Mono on Linux.
 * LANDMAN.dll.config maps kernel32/advapi32 to this library.
 *
 * Strings are char* (Mono marshals the VB ANSI strings as UTF-8). Values
 * that are not valid UTF-8 (INI files written on Windows are cp1252) are
 * returned converted from cp1252, since Mono rejects invalid UTF-8. Lengths
 * handed back (return values, RegQueryValueExA's *cbData) count the
 * characters .NET sees, which is what the VB callers expect from an ANSI API.
 * New values are written as UTF-8.
 * File names get every '\' turned into '/' before opening.
 * The registry is the INI-shaped text file named by $LANDMAN_REGISTRY:
 * one section per key, e.g. [HKEY_LOCAL_MACHINE\SOFTWARE\X], one
 * name=value line per REG_SZ value ("@" is the default value).
 *
 * Build: gcc -shared -fPIC -O2 -Wall -o libwinapi.so winapi.c
 */
#define _POSIX_C_SOURCE 200809L /* strdup, strndup, strncasecmp */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* ---------- helpers ---------- */

static char *win_path(const char *name) /* malloc'd copy, '\' -> '/' */
{
    char *p, *s = strdup(name);
    for (p = s; s && *p; p++)
        if (*p == '\\') *p = '/';
    return s;
}

static char *read_file(const char *path, size_t *len) /* NULL if unreadable */
{
    FILE *f = fopen(path, "rb");
    char *buf = NULL;
    size_t cap = 0, n = 0, r;
    if (!f) return NULL;
    do {
        if (n + 4096 + 1 > cap) {
            char *nb = realloc(buf, cap = (n + 4096 + 1) * 2);
            if (!nb) { free(buf); fclose(f); return NULL; }
            buf = nb;
        }
        r = fread(buf + n, 1, cap - n - 1, f);
        n += r;
    } while (r > 0);
    fclose(f);
    buf[n] = '\0';
    *len = n;
    return buf;
}

static void trim(const char **b, const char **e) /* trim [*b, *e) */
{
    while (*b < *e && isspace((unsigned char)**b)) (*b)++;
    while (*e > *b && isspace((unsigned char)(*e)[-1])) (*e)--;
}

static int eq_ci(const char *b, const char *e, const char *s)
{
    size_t n = (size_t)(e - b);
    return strlen(s) == n && strncasecmp(b, s, n) == 0;
}

/* Where a section/key sits in an INI buffer (all offsets into the buffer). */
typedef struct {
    int sec_found, key_found;
    size_t sec_begin, sec_end; /* header line start; start of next header or EOF */
    size_t ins;                /* just after the section's last key (non-blank, non-; line) */
    size_t key_begin, key_end; /* the key's line, including its newline */
    const char *val, *val_end; /* the value, trimmed */
} ini_loc;

/* Find the first [section] (case-insensitive) and its first key= line. */
static void ini_find(const char *buf, size_t len, const char *sec, const char *key, ini_loc *L)
{
    size_t pos = 0;
    int in_sec = 0;
    memset(L, 0, sizeof *L);
    while (pos < len) {
        const char *ls = buf + pos, *nl = memchr(ls, '\n', len - pos);
        const char *le = nl ? nl : buf + len, *b = ls, *e = le;
        size_t next = (size_t)(le - buf) + (nl ? 1 : 0);
        trim(&b, &e);
        if (b < e && *b == '[') {
            if (in_sec) { L->sec_end = pos; return; }
            const char *cb = memchr(b, ']', (size_t)(e - b));
            const char *nb = b + 1, *ne = cb ? cb : e;
            trim(&nb, &ne);
            if (!L->sec_found && eq_ci(nb, ne, sec)) {
                in_sec = L->sec_found = 1;
                L->sec_begin = pos;
                L->ins = next;
            }
        } else if (in_sec && b < e) {
            const char *eq = memchr(b, '=', (size_t)(e - b));
            if (*b == ';') { pos = next; continue; } /* comment: no key, no insert point */
            L->ins = next;
            if (key && eq && !L->key_found) {
                const char *kb = b, *ke = eq, *vb = eq + 1, *ve = e;
                trim(&kb, &ke);
                trim(&vb, &ve);
                if (eq_ci(kb, ke, key)) {
                    L->key_found = 1;
                    L->key_begin = pos;
                    L->key_end = next;
                    L->val = vb;
                    L->val_end = ve;
                }
            }
        }
        pos = next;
    }
    if (in_sec) L->sec_end = len;
}

static int utf8_ok(const unsigned char *s)
{
    while (*s) {
        int n = *s < 0x80 ? 0 : (*s >= 0xC2 && *s <= 0xDF) ? 1 : (*s >= 0xE0 && *s <= 0xEF) ? 2
              : (*s >= 0xF0 && *s <= 0xF4) ? 3 : -1;
        if (n < 0) return 0;
        for (s++; n > 0; n--, s++)
            if ((*s & 0xC0) != 0x80) return 0;
    }
    return 1;
}

/* v if it is valid UTF-8, else v read as cp1252 and converted (v is freed). */
static char *to_utf8(char *v)
{
    static const unsigned short cp[32] = {
        0x20AC, 0x81, 0x201A, 0x192, 0x201E, 0x2026, 0x2020, 0x2021, 0x2C6, 0x2030, 0x160,
        0x2039, 0x152, 0x8D, 0x17D, 0x8F, 0x90, 0x2018, 0x2019, 0x201C, 0x201D, 0x2022,
        0x2013, 0x2014, 0x2DC, 0x2122, 0x161, 0x203A, 0x153, 0x9D, 0x17E, 0x178};
    const unsigned char *s;
    char *out, *o;
    if (!v || utf8_ok((const unsigned char *)v) || !(out = malloc(strlen(v) * 3 + 1))) return v;
    for (s = (const unsigned char *)v, o = out; *s; s++) {
        unsigned c = *s >= 0x80 && *s < 0xA0 ? cp[*s - 0x80] : *s;
        if (c < 0x80) *o++ = (char)c;
        else if (c < 0x800) { *o++ = (char)(0xC0 | c >> 6); *o++ = (char)(0x80 | (c & 0x3F)); }
        else {
            *o++ = (char)(0xE0 | c >> 12);
            *o++ = (char)(0x80 | ((c >> 6) & 0x3F));
            *o++ = (char)(0x80 | (c & 0x3F));
        }
    }
    *o = '\0';
    free(v);
    return out;
}

/* Length in UTF-16 units (.NET chars) of n bytes of UTF-8. */
static int units(const char *s, size_t n)
{
    int u = 0;
    size_t i;
    for (i = 0; i < n; i++)
        u += ((unsigned char)s[i] & 0xC0) != 0x80 ? 1 + ((unsigned char)s[i] >= 0xF0) : 0;
    return u;
}

/* Trimmed value of sec/key in file path as UTF-8; malloc'd, NULL if missing. */
static char *ini_get(const char *path, const char *sec, const char *key)
{
    size_t len;
    ini_loc L;
    char *v = NULL, *buf = read_file(path, &len);
    if (!buf) return NULL;
    ini_find(buf, len, sec, key, &L);
    if (L.key_found) v = strndup(L.val, (size_t)(L.val_end - L.val));
    free(buf);
    return to_utf8(v);
}

/* Set (value != NULL), delete key (value == NULL) or delete section (key == NULL). */
static int ini_put(const char *path, const char *sec, const char *key, const char *value)
{
    size_t len = 0, cut_b, cut_e;
    ini_loc L;
    char *buf = read_file(path, &len), *line;
    const char *eol;
    FILE *f;
    int ok;
    if (!buf) buf = calloc(1, 1);
    if (!buf) return 0;
    eol = strstr(buf, "\r\n") ? "\r\n" : "\n"; /* keep the file's line endings */
    ini_find(buf, len, sec, key, &L);
    line = malloc(strlen(sec) + (key ? strlen(key) : 0) + (value ? strlen(value) : 0) + 16);
    if (!line) { free(buf); return 0; }
    line[0] = '\0';
    if (!key) { /* delete the whole section */
        cut_b = L.sec_found ? L.sec_begin : len;
        cut_e = L.sec_found ? L.sec_end : len;
    } else if (L.key_found) { /* replace or delete the line in place */
        cut_b = L.key_begin;
        cut_e = L.key_end;
        if (value) sprintf(line, "%s=%s%s", key, value, eol);
    } else if (value && L.sec_found) { /* new key at the end of its section */
        cut_b = cut_e = L.ins;
        sprintf(line, "%s%s=%s%s", (L.ins > 0 && buf[L.ins - 1] != '\n') ? eol : "", key, value, eol);
    } else { /* new section at the end of the file (or nothing to delete) */
        cut_b = cut_e = len;
        if (value)
            sprintf(line, "%s[%s]%s%s=%s%s", (len > 0 && buf[len - 1] != '\n') ? eol : "",
                    sec, eol, key, value, eol);
    }
    if (!(f = fopen(path, "wb"))) { free(buf); free(line); return 0; }
    fwrite(buf, 1, cut_b, f);
    fputs(line, f);
    fwrite(buf + cut_e, 1, len - cut_e, f);
    ok = !ferror(f);
    ok = (fclose(f) == 0) && ok;
    free(buf);
    free(line);
    return ok;
}

/* Copy s (n bytes) into buf of size bytes without splitting a UTF-8
 * character; returns the length copied in .NET chars. */
static int copy_out(char *buf, int size, const char *s, size_t n)
{
    if (!buf || size <= 0) return 0;
    if (n > (size_t)size - 1) {
        n = (size_t)size - 1;
        while (n > 0 && ((unsigned char)s[n] & 0xC0) == 0x80) n--;
    }
    memcpy(buf, s, n);
    buf[n] = '\0';
    return units(s, n);
}

/* ---------- kernel32 ---------- */

int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *buf, int size, const char *filename)
{
    char *path = filename ? win_path(filename) : NULL;
    char *v = (path && section && key) ? ini_get(path, section, key) : NULL;
    int r;
    free(path);
    if (v) {
        size_t n = strlen(v);
        const char *s = v;
        if (n >= 2 && (v[0] == '"' || v[0] == '\'') && v[n - 1] == v[0]) { s++; n -= 2; }
        r = copy_out(buf, size, s, n);
        free(v);
        return r;
    }
    if (!def) def = "";
    {
        size_t n = strlen(def);
        while (n > 0 && def[n - 1] == ' ') n--; /* Windows drops trailing blanks */
        return copy_out(buf, size, def, n);
    }
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buf, int size, const char *filename)
{
    return GetPrivateProfileString(section, key, def, buf, size, filename);
}

int WritePrivateProfileString(const char *section, const char *key, const char *value,
                              const char *filename)
{
    char *path;
    int ok;
    if (!section || !filename || !(path = win_path(filename))) return 0;
    ok = ini_put(path, section, key, value);
    free(path);
    return ok;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *filename)
{
    return WritePrivateProfileString(section, key, value, filename);
}

/* ---------- advapi32 ---------- */

#define ERROR_SUCCESS 0
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_ACCESS_DENIED 5
#define ERROR_INVALID_HANDLE 6
#define ERROR_NOT_ENOUGH_MEMORY 8
#define ERROR_INVALID_PARAMETER 87
#define ERROR_MORE_DATA 234
#define REG_SZ 1
#define REG_EXPAND_SZ 2
#define MAX_KEYS 64

static const char *const roots[] = {"HKEY_CLASSES_ROOT", "HKEY_CURRENT_USER", "HKEY_LOCAL_MACHINE"};
static char *keys[MAX_KEYS]; /* handle h (1..MAX_KEYS) -> key path in keys[h-1] */

static const char *key_path(int h) /* NULL for an invalid handle */
{
    unsigned int u = (unsigned int)h;
    if (u >= 0x80000000u && u <= 0x80000002u) return roots[u - 0x80000000u];
    if (h >= 1 && h <= MAX_KEYS) return keys[h - 1];
    return NULL;
}

static const char *value_key(const char *name) { return (name && *name) ? name : "@"; }

int RegOpenKeyExA(int hKey, const char *subKey, int options, int sam, int *phkResult)
{
    const char *base = key_path(hKey), *reg = getenv("LANDMAN_REGISTRY");
    size_t n = subKey ? strlen(subKey) : 0;
    char *path;
    int i;
    (void)options;
    (void)sam;
    if (!base) return ERROR_INVALID_HANDLE;
    while (n > 0 && subKey[n - 1] == '\\') n--; /* "...\Setup\" == "...\Setup" */
    if (!(path = malloc(strlen(base) + n + 2))) return ERROR_NOT_ENOUGH_MEMORY;
    if (n) sprintf(path, "%s\\%.*s", base, (int)n, subKey);
    else strcpy(path, base);
    if (n) { /* the key exists only if its section does */
        size_t len;
        ini_loc L;
        char *buf = (reg && *reg) ? read_file(reg, &len) : NULL;
        if (buf) ini_find(buf, len, path, NULL, &L);
        if (!buf || !L.sec_found) { free(buf); free(path); return ERROR_FILE_NOT_FOUND; }
        free(buf);
    }
    for (i = 0; i < MAX_KEYS && keys[i]; i++) {}
    if (i == MAX_KEYS) { free(path); return ERROR_NOT_ENOUGH_MEMORY; }
    keys[i] = path;
    if (phkResult) *phkResult = i + 1;
    return ERROR_SUCCESS;
}

int RegQueryValueExA(int hKey, const char *valueName, int reserved, int *type,
                     char *data, int *cbData)
{
    const char *path = key_path(hKey), *reg = getenv("LANDMAN_REGISTRY");
    char *v;
    int need, rc = ERROR_SUCCESS;
    (void)reserved;
    if (!path) return ERROR_INVALID_HANDLE;
    if (!reg || !*reg || !(v = ini_get(reg, path, value_key(valueName))))
        return ERROR_FILE_NOT_FOUND;
    need = (int)strlen(v) + 1; /* bytes including the NUL */
    if (type) *type = REG_SZ;
    if (data) {
        if (!cbData || *cbData < need) rc = ERROR_MORE_DATA;
        else memcpy(data, v, (size_t)need);
    }
    /* On success: .NET chars including the NUL (== bytes for ASCII); GetKeyValue
     * looks for the NUL at that position of the string Mono copies back. */
    if (cbData) *cbData = rc ? need : units(v, (size_t)need);
    free(v);
    return rc;
}

int RegSetValueExA(int hKey, const char *valueName, int reserved, int type,
                   const char *data, int cbData)
{
    const char *path = key_path(hKey), *reg = getenv("LANDMAN_REGISTRY");
    int ok;
    (void)reserved;
    if (!path) return ERROR_INVALID_HANDLE;
    if (type != REG_SZ && type != REG_EXPAND_SZ) return ERROR_INVALID_PARAMETER;
    if (!reg || !*reg) return ERROR_FILE_NOT_FOUND;
    /* cbData counts bytes, but the VB caller passes Len()+1 characters, which
     * is too small for UTF-8 text: take the string up to its NUL instead. */
    (void)cbData;
    ok = ini_put(reg, path, value_key(valueName), data ? data : "");
    return ok ? ERROR_SUCCESS : ERROR_ACCESS_DENIED;
}

int RegCloseKey(int hKey)
{
    unsigned int u = (unsigned int)hKey;
    if (u >= 0x80000000u && u <= 0x80000002u) return ERROR_SUCCESS;
    if (hKey < 1 || hKey > MAX_KEYS || !keys[hKey - 1]) return ERROR_INVALID_HANDLE;
    free(keys[hKey - 1]);
    keys[hKey - 1] = NULL;
    return ERROR_SUCCESS;
}
