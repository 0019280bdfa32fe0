/*
 * Stand-in for Windows' own DLLs kernel32, user32 and shell32, which do not exist under Mono.
 * It holds just the functions the project's Declare / DllImport lines name. Mono <dllmap> entries in the
 * .config beside each assembly (written by the root Directory.Build.targets) send those DLL names here.
 *  - kernel32: the user's decimal separator (LOCALE_SDECIMAL), kept per user in ~/.mono/win32-locale;
 *    INI files (the *PrivateProfile* functions); _lopen/_lclose.
 *  - user32, shell32: there is no window system here. Look-ups find no window (0); focus, capture, show,
 *    enable, message and key calls do nothing; VkKeyScanA/MapVirtualKeyA give the US-layout mapping;
 *    GetCursorPos gives 0,0; SHGetFileInfo fills nothing and returns 0.
 * Functions whose callers declare the result as Integer, Long, Boolean or IntPtr return 64 bits.
 */
#define _GNU_SOURCE
#include <fcntl.h>
#include <langinfo.h>
#include <locale.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <unistd.h>

#define LOCALE_SDECIMAL 0x0E
#define LOCALE_USER_DEFAULT 0x0400

/* ---------- kernel32: the user's decimal separator ---------- */

static void locale_file(char *path, size_t n, int make_dir)
{
    const char *home = getenv("HOME");
    snprintf(path, n, "%s/.mono", home ? home : ".");
    if (make_dir) mkdir(path, 0700);
    strncat(path, "/win32-locale", n - strlen(path) - 1);
}

/* The separator last set for this user, else the one of the C library's locale for this user. */
static void read_sdecimal(char *sep, size_t n)
{
    char path[4096];
    locale_file(path, sizeof path, 0);
    FILE *f = fopen(path, "r");
    if (f) {
        int ok = fgets(sep, (int)n, f) != NULL;
        fclose(f);
        if (ok) sep[strcspn(sep, "\r\n")] = 0;
        if (ok && sep[0]) return;
    }
    locale_t loc = newlocale(LC_NUMERIC_MASK, "", (locale_t)0);
    if (!loc) loc = newlocale(LC_NUMERIC_MASK, "C", (locale_t)0);
    snprintf(sep, n, "%s", loc ? nl_langinfo_l(RADIXCHAR, loc) : ".");
    if (loc) freelocale(loc);
}

int32_t GetUserDefaultLCID(void) { return LOCALE_USER_DEFAULT; }

int32_t GetLocaleInfoA(int32_t lcid, int32_t lctype, char *data, int32_t cch)
{
    char sep[8];
    (void)lcid;
    if ((lctype & 0xFFFF) != LOCALE_SDECIMAL) return 0;
    read_sdecimal(sep, sizeof sep);
    int32_t need = (int32_t)strlen(sep) + 1;
    if (cch == 0) return need;
    if (!data || cch < need) return 0;
    memcpy(data, sep, need);
    return need;
}

int32_t SetLocaleInfoA(int32_t lcid, int32_t lctype, const char *data)
{
    char path[4096], tmp[4200];
    (void)lcid;
    if ((lctype & 0xFFFF) != LOCALE_SDECIMAL || !data || !data[0] || strlen(data) > 3) return 0;
    locale_file(path, sizeof path, 1);
    snprintf(tmp, sizeof tmp, "%s.%d", path, (int)getpid());
    FILE *f = fopen(tmp, "w");
    if (!f) return 0;
    fprintf(f, "%s\n", data);
    if (fclose(f) != 0 || rename(tmp, path) != 0) { unlink(tmp); return 0; }
    return 1;
}

/* ---------- kernel32: INI files ---------- */

typedef struct { char **line; int n; } Ini;

static void unix_path(const char *in, char *out, size_t n)
{
    snprintf(out, n, "%s", in);
    for (char *p = out; *p; p++) if (*p == '\\') *p = '/';
}

static void ini_load(const char *file, Ini *ini)
{
    char path[4096], buf[8192];
    ini->line = NULL; ini->n = 0;
    unix_path(file, path, sizeof path);
    FILE *f = fopen(path, "r");
    if (!f) return;
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        ini->line = realloc(ini->line, (ini->n + 1) * sizeof(char *));
        ini->line[ini->n++] = strdup(buf);
    }
    fclose(f);
}

static int ini_save(const char *file, Ini *ini)
{
    char path[4096];
    unix_path(file, path, sizeof path);
    FILE *f = fopen(path, "w");
    if (!f) return 0;
    for (int i = 0; i < ini->n; i++) fprintf(f, "%s\r\n", ini->line[i]);
    return fclose(f) == 0;
}

static void ini_free(Ini *ini)
{
    for (int i = 0; i < ini->n; i++) free(ini->line[i]);
    free(ini->line);
}

static void ini_insert(Ini *ini, int at, const char *text)
{
    ini->line = realloc(ini->line, (ini->n + 1) * sizeof(char *));
    memmove(ini->line + at + 1, ini->line + at, (ini->n - at) * sizeof(char *));
    ini->line[at] = strdup(text);
    ini->n++;
}

static void ini_delete(Ini *ini, int from, int to)
{
    for (int i = from; i < to; i++) free(ini->line[i]);
    memmove(ini->line + from, ini->line + to, (ini->n - to) * sizeof(char *));
    ini->n -= to - from;
}

/* Copies s without its leading and trailing blanks into out. */
static void trimmed(const char *s, size_t len, char *out, size_t n)
{
    while (len && (*s == ' ' || *s == '\t')) { s++; len--; }
    while (len && (s[len - 1] == ' ' || s[len - 1] == '\t')) len--;
    if (len >= n) len = n - 1;
    memcpy(out, s, len);
    out[len] = 0;
}

/* 1 and the name when the line is a section header "[name]". */
static int section_of(const char *line, char *name, size_t n)
{
    char t[8192];
    trimmed(line, strlen(line), t, sizeof t);
    char *end = strchr(t, ']');
    if (t[0] != '[' || !end) return 0;
    trimmed(t + 1, end - t - 1, name, n);
    return 1;
}

/* 1 and the key when the line is "key=value" (or a bare entry); comments and blank lines give 0. */
static int key_of(const char *line, char *key, size_t n, const char **value)
{
    const char *eq = strchr(line, '=');
    trimmed(line, eq ? (size_t)(eq - line) : strlen(line), key, n);
    if (value) *value = eq ? eq + 1 : NULL;
    return key[0] && key[0] != ';' && key[0] != '[';
}

/* Lines [*from, *to) of the section, the header included; 0 when it is not there. */
static int ini_find_section(Ini *ini, const char *app, int *from, int *to)
{
    char name[8192];
    for (int i = 0; i < ini->n; i++) {
        if (!section_of(ini->line[i], name, sizeof name) || strcasecmp(name, app)) continue;
        int j = i + 1;
        while (j < ini->n && !section_of(ini->line[j], name, sizeof name)) j++;
        *from = i; *to = j;
        return 1;
    }
    return 0;
}

static int ini_find_key(Ini *ini, int from, int to, const char *key, const char **value)
{
    char k[8192];
    for (int i = from + 1; i < to; i++)
        if (key_of(ini->line[i], k, sizeof k, value) && !strcasecmp(k, key)) return i;
    return -1;
}

/* A list of strings each ended by a null, the list by another; cut short as Windows does (size - 2). */
typedef struct { char *buf; int size, len, cut; } List;

static void list_add(List *l, const char *s)
{
    int n = (int)strlen(s);
    if (l->cut) return;
    if (l->len + n + 2 > l->size) {
        n = l->size - 2 - l->len;
        if (n > 0) memcpy(l->buf + l->len, s, n);
        l->len = l->size - 2;
        l->buf[l->len] = 0;
        l->cut = 1;
        return;
    }
    memcpy(l->buf + l->len, s, n + 1);
    l->len += n + 1;
}

static int list_end(List *l)
{
    l->buf[l->len] = 0;
    return l->len;
}

int32_t GetPrivateProfileSectionNamesA(char *buf, int32_t size, const char *file)
{
    Ini ini; char name[8192];
    List l = { buf, size, 0, 0 };
    if (!buf || size < 2 || !file) return 0;
    ini_load(file, &ini);
    for (int i = 0; i < ini.n; i++)
        if (section_of(ini.line[i], name, sizeof name)) list_add(&l, name);
    ini_free(&ini);
    return list_end(&l);
}

int32_t GetPrivateProfileSectionA(const char *app, char *buf, int32_t size, const char *file)
{
    Ini ini; int from, to; char entry[8192];
    List l = { buf, size, 0, 0 };
    if (!buf || size < 2 || !app || !file) return 0;
    ini_load(file, &ini);
    if (ini_find_section(&ini, app, &from, &to))
        for (int i = from + 1; i < to; i++) {
            trimmed(ini.line[i], strlen(ini.line[i]), entry, sizeof entry);
            if (entry[0] && entry[0] != ';') list_add(&l, entry);
        }
    ini_free(&ini);
    return list_end(&l);
}

int32_t GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *buf, int32_t size,
                                 const char *file)
{
    Ini ini; int from, to; char text[8192];
    const char *value;
    List l = { buf, size, 0, 0 };
    if (!buf || size < 1 || !file) return 0;
    ini_load(file, &ini);
    if (!app || !key) {
        /* No section: the section names; no key: the keys of the section. */
        if (size < 2) { ini_free(&ini); buf[0] = 0; return 0; }
        if (!app) {
            for (int i = 0; i < ini.n; i++)
                if (section_of(ini.line[i], text, sizeof text)) list_add(&l, text);
        } else if (ini_find_section(&ini, app, &from, &to)) {
            for (int i = from + 1; i < to; i++)
                if (key_of(ini.line[i], text, sizeof text, NULL)) list_add(&l, text);
        }
        ini_free(&ini);
        return list_end(&l);
    }
    if (ini_find_section(&ini, app, &from, &to) && ini_find_key(&ini, from, to, key, &value) >= 0 && value) {
        trimmed(value, strlen(value), text, sizeof text);
        size_t n = strlen(text);
        if (n >= 2 && (text[0] == '"' || text[0] == '\'') && text[n - 1] == text[0]) {
            memmove(text, text + 1, n - 2);
            text[n - 2] = 0;
        }
    } else {
        snprintf(text, sizeof text, "%s", def ? def : "");
        size_t n = strlen(text);
        while (n && text[n - 1] == ' ') text[--n] = 0;
    }
    ini_free(&ini);
    int32_t n = (int32_t)strlen(text);
    if (n > size - 1) n = size - 1;
    memcpy(buf, text, n);
    buf[n] = 0;
    return n;
}

/* A null key deletes the section, a null value deletes the key; otherwise the key is set. */
int32_t WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    Ini ini; int from, to, ok = 1;
    char line[8192];
    if (!file) return 0;
    if (!app) return 1;
    ini_load(file, &ini);
    int found = ini_find_section(&ini, app, &from, &to);
    if (!key) {
        if (found) ini_delete(&ini, from, to);
    } else if (!value) {
        int k = found ? ini_find_key(&ini, from, to, key, NULL) : -1;
        if (k >= 0) ini_delete(&ini, k, k + 1);
    } else {
        snprintf(line, sizeof line, "%s=%s", key, value);
        int k = found ? ini_find_key(&ini, from, to, key, NULL) : -1;
        if (k >= 0) {
            free(ini.line[k]);
            ini.line[k] = strdup(line);
        } else if (found) {
            while (to - 1 > from && !ini.line[to - 1][0]) to--;
            ini_insert(&ini, to, line);
        } else {
            snprintf(line, sizeof line, "[%s]", app);
            ini_insert(&ini, ini.n, line);
            snprintf(line, sizeof line, "%s=%s", key, value);
            ini_insert(&ini, ini.n, line);
        }
    }
    ok = ini_save(file, &ini);
    ini_free(&ini);
    return ok;
}

/* ---------- kernel32: _lopen / _lclose ---------- */

int32_t _lopen(const char *file, int32_t mode)
{
    char path[4096];
    static const int access[] = { O_RDONLY, O_WRONLY, O_RDWR, O_RDONLY };
    if (!file) return -1;
    unix_path(file, path, sizeof path);
    return open(path, access[mode & 3]);
}

int32_t _lclose(int32_t handle) { return close(handle) == 0 ? 0 : -1; }

/* ---------- user32 and shell32: no window system here ---------- */

int64_t FindWindowA(const char *cls, const char *name) { (void)cls; (void)name; return 0; }
int64_t FindWindowExA(intptr_t parent, intptr_t after, const char *cls, const char *name)
{ (void)parent; (void)after; (void)cls; (void)name; return 0; }
int64_t GetDesktopWindow(void) { return 0; }
int64_t GetWindow(intptr_t hwnd, int32_t cmd) { (void)hwnd; (void)cmd; return 0; }
int64_t GetParent(intptr_t hwnd) { (void)hwnd; return 0; }
int64_t GetAncestor(intptr_t hwnd, int32_t flags) { (void)hwnd; (void)flags; return 0; }
int64_t GetClassNameA(intptr_t hwnd, char *buf, int32_t n) { (void)hwnd; (void)buf; (void)n; return 0; }
int64_t GetWindowTextA(intptr_t hwnd, char *buf, int32_t n) { (void)hwnd; (void)buf; (void)n; return 0; }
int64_t GetForegroundWindow(void) { return 0; }
int64_t SetForegroundWindow(intptr_t hwnd) { (void)hwnd; return 0; }
int64_t SetFocus(intptr_t hwnd) { (void)hwnd; return 0; }
int64_t ShowWindow(intptr_t hwnd, int32_t cmd) { (void)hwnd; (void)cmd; return 0; }
int64_t EnableWindow(intptr_t hwnd, int32_t enable) { (void)hwnd; (void)enable; return 0; }
int64_t ReleaseCapture(void) { return 1; }
int64_t SendMessage(intptr_t hwnd, int32_t msg, intptr_t wparam, intptr_t lparam)
{ (void)hwnd; (void)msg; (void)wparam; (void)lparam; return 0; }
void keybd_event(uint8_t vk, uint8_t scan, int32_t flags, intptr_t extra)
{ (void)vk; (void)scan; (void)flags; (void)extra; }

/* US layout: the unshifted and shifted characters of the keys whose virtual key is not the character. */
static const char oem_plain[] = ";=,-./`[\\]'";
static const char oem_shift[] = ":+<_>?~{|}\"";
static const unsigned char oem_vk[] = { 0xBA, 0xBB, 0xBC, 0xBD, 0xBE, 0xBF, 0xC0, 0xDB, 0xDC, 0xDD, 0xDE };

/* Virtual key in the low byte, modifiers in the high byte (1 Shift, 2 Ctrl, 4 Alt); -1 when no key types it. */
int32_t VkKeyScanA(uint8_t c)
{
    const char *p;
    if (c >= 'a' && c <= 'z') return c - 'a' + 'A';
    if (c >= 'A' && c <= 'Z') return 0x100 | c;
    if (c >= '0' && c <= '9') return c;
    if (c && (p = strchr(")!@#$%^&*(", c))) return 0x100 | ('0' + (int)(p - ")!@#$%^&*("));
    if (c && (p = strchr(oem_plain, c))) return oem_vk[p - oem_plain];
    if (c && (p = strchr(oem_shift, c))) return 0x100 | oem_vk[p - oem_shift];
    switch (c) {
    case ' ': return 0x20;
    case '\b': return 0x08;
    case '\t': return 0x09;
    case '\r': return 0x0D;
    case '\n': return 0x20D;
    case 0x1B: return 0x1B;
    }
    if (c >= 1 && c <= 26) return 0x200 | (c - 1 + 'A');
    return -1;
}

/* Map type 0 (virtual key to scan code) on the US layout; the modifier byte of a VkKeyScanA result is ignored. */
int32_t MapVirtualKeyA(int32_t code, int32_t type)
{
    static const char row1[] = "QWERTYUIOP", row2[] = "ASDFGHJKL", row3[] = "ZXCVBNM";
    static const unsigned char oem_scan[] = { 0x27, 0x0D, 0x33, 0x0C, 0x34, 0x35, 0x29, 0x1A, 0x2B, 0x1B, 0x28 };
    const char *p;
    int vk = code & 0xFF;
    if (type != 0) return 0;
    if (vk >= '1' && vk <= '9') return 0x02 + vk - '1';
    if (vk == '0') return 0x0B;
    if (vk >= 'A' && vk <= 'Z') {
        if ((p = strchr(row1, vk))) return 0x10 + (int)(p - row1);
        if ((p = strchr(row2, vk))) return 0x1E + (int)(p - row2);
        if ((p = strchr(row3, vk))) return 0x2C + (int)(p - row3);
    }
    for (int i = 0; i < (int)sizeof oem_vk; i++) if (oem_vk[i] == vk) return oem_scan[i];
    switch (vk) {
    case 0x08: return 0x0E; /* Backspace */
    case 0x09: return 0x0F; /* Tab */
    case 0x0D: return 0x1C; /* Enter */
    case 0x10: return 0x2A; /* Shift */
    case 0x11: return 0x1D; /* Ctrl */
    case 0x12: return 0x38; /* Alt */
    case 0x1B: return 0x01; /* Esc */
    case 0x20: return 0x39; /* Space */
    }
    return 0;
}

typedef struct { int32_t x, y; } POINT;

int32_t GetCursorPos(POINT *pt)
{
    if (!pt) return 0;
    pt->x = 0; pt->y = 0;
    return 1;
}

int64_t SHGetFileInfo(const char *path, int32_t attrs, void *info, int32_t size, int32_t flags)
{ (void)path; (void)attrs; (void)info; (void)size; (void)flags; return 0; }
