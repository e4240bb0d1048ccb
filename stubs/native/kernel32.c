/*
 * Stand-in for the Windows kernel32 entry points this program calls through VB `Declare`
 * (Sleep, Beep, GetPrivateProfileString, WritePrivateProfileString), for running this
 * program under Mono on Linux. Loaded with LD_PRELOAD: Mono then finds these symbols.
 *
 * Strings arrive as UTF-8 (Mono marshals `Declare Auto` as ANSI = UTF-8 on Linux), both
 * plain and with the A suffix. Paths arrive with backslashes; they are turned into the
 * file that MONO_IOMAP=all would use (slashes, case-insensitive match of existing names).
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
#include <sched.h>
#include <sys/stat.h>
#include <time.h>
#include <unistd.h>

#define EXPORT __attribute__((visibility("default")))

static void sleep_ms(uint64_t ms)
{
    struct timespec ts = { (time_t)(ms / 1000), (long)(ms % 1000) * 1000000L };
    while (nanosleep(&ts, &ts) == -1 && errno == EINTR)
        ;
}

/* VB passes the milliseconds as a 64-bit Long; Windows reads a DWORD. */
EXPORT void Sleep(int64_t ms)
{
    uint32_t dw = (uint32_t)ms;
    if (dw == 0)
        sched_yield();
    else
        sleep_ms(dw);
}

/* No PC speaker here: the call takes as long as the tone would. */
EXPORT int Beep(uint32_t freq, uint32_t duration)
{
    if (freq < 37 || freq > 32767)
        return 0;
    sleep_ms(duration);
    return 1;
}

/* ---------- INI files ---------- */

/* Windows path -> the Unix file Mono's IOMAP would open. Caller frees. */
static char *map_path(const char *win)
{
    char *p = strdup(win), *c;
    if (!p)
        return NULL;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (isalpha((unsigned char)p[0]) && p[1] == ':')    /* drop a drive letter */
        memmove(p, p + 2, strlen(p + 2) + 1);
    /* A component that does not exist as spelt is matched without regard to case. */
    for (char *comp = p; *comp; ) {
        while (*comp == '/')
            comp++;
        char *stop = comp + strcspn(comp, "/"), saved = *stop;
        *stop = 0;
        if (*comp && access(p, F_OK) != 0) {
            char before = comp > p ? comp[-1] : 0;
            if (comp > p)
                comp[-1] = 0;
            DIR *d = opendir(comp == p ? "." : (*p ? p : "/"));
            if (comp > p)
                comp[-1] = before;
            struct dirent *e;
            while (d && (e = readdir(d)))
                if (strcasecmp(e->d_name, comp) == 0) {
                    memcpy(comp, e->d_name, strlen(comp));
                    break;
                }
            if (d)
                closedir(d);
        }
        *stop = saved;
        comp = stop;
    }
    return p;
}

static char *read_file(const char *path, size_t *len)
{
    FILE *f = fopen(path, "rb");
    if (!f)
        return NULL;
    size_t cap = 4096, n = 0, r;
    char *buf = malloc(cap + 1);
    while (buf && (r = fread(buf + n, 1, cap - n, f)) > 0) {
        n += r;
        if (n == cap) {
            char *b = realloc(buf, (cap *= 2) + 1);
            if (!b) { free(buf); buf = NULL; }
            else buf = b;
        }
    }
    fclose(f);
    if (buf)
        buf[n] = 0;
    *len = n;
    return buf;
}

/* One line of the file: [s, e) with whitespace trimmed. */
typedef struct { const char *s, *e; } span;

static span trim(const char *s, const char *e)
{
    while (s < e && isspace((unsigned char)*s)) s++;
    while (e > s && isspace((unsigned char)e[-1])) e--;
    return (span){ s, e };
}

static int span_eq(span a, const char *b)
{
    size_t n = strlen(b);
    return (size_t)(a.e - a.s) == n && strncasecmp(a.s, b, n) == 0;
}

/* Classifies a trimmed line: 1 section header (name in *name), 2 key=value, 0 other. */
static int parse_line(span l, span *name, span *val)
{
    if (l.s < l.e && *l.s == '[') {
        const char *c = memchr(l.s, ']', l.e - l.s);
        *name = trim(l.s + 1, c ? c : l.e);
        return 1;
    }
    if (l.s == l.e || *l.s == ';')
        return 0;
    const char *eq = memchr(l.s, '=', l.e - l.s);
    *name = trim(l.s, eq ? eq : l.e);
    *val = eq ? trim(eq + 1, l.e) : (span){ l.e, l.e };
    return 2;
}

/* UTF-16 units in a UTF-8 string (what a Windows caller counts). */
static int units(const char *s, size_t n)
{
    int u = 0;
    for (size_t i = 0; i < n; i++) {
        unsigned char c = (unsigned char)s[i];
        if ((c & 0xC0) != 0x80)
            u += c >= 0xF0 ? 2 : 1;
    }
    return u;
}

/* Copies up to size-1 bytes, cut at a character boundary; returns the units copied. */
static int copy_out(char *buf, int size, const char *s, size_t n)
{
    if ((size_t)size - 1 < n) {
        n = (size_t)size - 1;
        while (n > 0 && ((unsigned char)s[n] & 0xC0) == 0x80)
            n--;
    }
    memcpy(buf, s, n);
    buf[n] = 0;
    return units(s, n);
}

/*
 * Mono hands these strings over as UTF-8 and, after the call, reads each one back as many
 * bytes as the string had characters, so a non-ASCII one ends mid-character and Mono throws.
 * Once used, each input is rewritten in place as that many ASCII bytes ('?' for a non-ASCII
 * character), so the call returns; only the caller's copy of the argument changes.
 */
static void settle(char *s)
{
    char *w = s;
    while (s && *s) {
        unsigned char c = (unsigned char)*s++;
        if (c < 0x80) {
            *w++ = (char)c;
            continue;
        }
        while (((unsigned char)*s & 0xC0) == 0x80)
            s++;
        *w++ = '?';
        if (c >= 0xF0)
            *w++ = '?';                     /* two UTF-16 units */
    }
    if (w)
        *w = 0;
}

static int get_ini(const char *section, const char *key, const char *def, char *buf, int size, const char *file)
{
    if (!buf || size <= 0)
        return 0;
    if (!def)
        def = "";
    span d = trim(def, def + strlen(def));
    size_t len = 0;
    char *path = file ? map_path(file) : NULL;
    char *text = path ? read_file(path, &len) : NULL;
    free(path);

    /* A NULL section lists the sections, a NULL key the keys: "a\0b\0\0". */
    int listing = !section || !key;
    size_t out = 0;
    int in_sec = 0, found = 0;
    const char *p = text, *end = text ? text + len : NULL;
    while (p && p < end && !found) {
        const char *nl = memchr(p, '\n', end - p);
        const char *le = nl ? nl : end;
        span name, val;
        int kind = parse_line(trim(p, le), &name, &val);
        p = nl ? nl + 1 : end;
        if (kind == 1)
            in_sec = section && span_eq(name, section);
        if (listing && ((kind == 1 && !section) || (kind == 2 && in_sec && !key))) {
            size_t n = name.e - name.s;
            if (out + n + 2 > (size_t)size) {             /* Windows: cut, returns size-2 */
                if (size < 2) {
                    buf[0] = 0;
                    free(text);
                    return 0;
                }
                size_t room = out < (size_t)size - 2 ? size - 2 - out : 0;
                memcpy(buf + out, name.s, room < n ? room : n);
                buf[size - 2] = buf[size - 1] = 0;
                free(text);
                return size - 2;
            }
            memcpy(buf + out, name.s, n);
            out += n;
            buf[out++] = 0;
        } else if (!listing && kind == 2 && in_sec && span_eq(name, key)) {
            size_t n = val.e - val.s;
            if (n >= 2 && (*val.s == '"' || *val.s == '\'') && val.e[-1] == *val.s) {
                val.s++;
                val.e--;
            }
            found = 1;
            d = val;
        }
    }
    int r = (int)out;
    if (listing) {
        buf[out] = 0;
        if (out == 0 && size > 1)
            buf[1] = 0;
    } else {
        r = copy_out(buf, size, d.s, d.e - d.s);
    }
    free(text);
    return r;
}

/*
 * Sets key=value in [section], creating the file, section or key; a NULL value deletes
 * the key, a NULL key deletes the section. Other lines stay as they are.
 */
static int put_ini(const char *section, const char *key, const char *value, const char *file)
{
    if (!section || !file)
        return 0;
    char *path = map_path(file);
    if (!path)
        return 0;
    size_t len = 0;
    char *text = read_file(path, &len);
    if (!text && errno != ENOENT) {
        free(path);
        return 0;
    }
    const char *eol = (!text || !len || strstr(text, "\r\n")) ? "\r\n" : "\n";

    /* Where things are: the section's header line, the end of its last entry, the key line. */
    const char *sec_start = NULL, *sec_end = NULL, *key_s = NULL, *key_e = NULL;
    const char *p = text, *end = text ? text + len : NULL;
    int in_sec = 0;
    while (p && p < end) {
        const char *nl = memchr(p, '\n', end - p);
        const char *next = nl ? nl + 1 : end;
        span name, val, l = trim(p, nl ? nl : end);
        int kind = parse_line(l, &name, &val);
        if (kind == 1) {
            if (in_sec)
                break;                               /* first matching section only */
            if ((in_sec = span_eq(name, section))) {
                sec_start = p;
                sec_end = next;
            }
        } else if (in_sec) {
            if (l.s < l.e)
                sec_end = next;
            if (kind == 2 && key && !key_s && span_eq(name, key)) {
                key_s = p;
                key_e = next;
            }
        }
        p = next;
    }
    if (in_sec && !key)                               /* the whole section goes */
        sec_end = p;

    const char *cut_s, *cut_e;      /* text[cut_s, cut_e) is replaced by `add` */
    char *add = NULL;
    int ok = 1;
    if (!key) {
        if (!sec_start)
            goto out;
        cut_s = sec_start, cut_e = sec_end, add = strdup("");
    } else if (key_s) {
        cut_s = key_s, cut_e = key_e;
        if (!value)
            add = strdup("");                        /* the key goes */
        else if (asprintf(&add, "%s=%s%s", key, value, eol) < 0)
            add = NULL;
    } else {
        if (!value)
            goto out;
        if (sec_start) {
            cut_s = cut_e = sec_end;
            /* The section's last line may lack its line end (end of file). */
            int need = sec_end[-1] != '\n';
            if (asprintf(&add, "%s%s=%s%s", need ? eol : "", key, value, eol) < 0)
                add = NULL;
        } else {
            cut_s = cut_e = end;
            int need = len && end[-1] != '\n';
            if (asprintf(&add, "%s%s[%s]%s%s=%s%s", need ? eol : "", len ? eol : "",
                         section, eol, key, value, eol) < 0)
                add = NULL;
        }
    }
    if (!add) {
        ok = 0;
        goto out;
    }

    /* Write the new text beside the file, then put it in the file's place. */
    static int serial;
    struct stat st;
    int existed = stat(path, &st) == 0;
    char *tmp = NULL;
    if (asprintf(&tmp, "%s.%d.%d.tmp", path, (int)getpid(),
                 __atomic_add_fetch(&serial, 1, __ATOMIC_RELAXED)) < 0) {
        ok = 0;
        goto out;
    }
    int fd = open(tmp, O_WRONLY | O_CREAT | O_EXCL, 0666);
    FILE *f = fd >= 0 ? fdopen(fd, "wb") : NULL;
    ok = f != NULL;
    if (ok) {
        if (text)
            ok &= fwrite(text, 1, cut_s - text, f) == (size_t)(cut_s - text);
        ok &= fputs(add, f) >= 0;
        if (text)
            ok &= fwrite(cut_e, 1, end - cut_e, f) == (size_t)(end - cut_e);
        ok &= fclose(f) == 0;
    } else if (fd >= 0) {
        close(fd);
    }
    if (ok && existed)
        chmod(tmp, st.st_mode & 07777);
    if (ok)
        ok = rename(tmp, path) == 0;
    if (!ok && fd >= 0)
        unlink(tmp);
    free(tmp);
out:
    free(add);
    free(text);
    free(path);
    return ok;
}

EXPORT int GetPrivateProfileString(char *section, char *key, char *def, char *buf, int size,
                                   char *file)
{
    int r = get_ini(section, key, def, buf, size, file);
    settle(section), settle(key), settle(def), settle(file);
    return r;
}

EXPORT int WritePrivateProfileString(char *section, char *key, char *value, char *file)
{
    int r = put_ini(section, key, value, file);
    settle(section), settle(key), settle(value), settle(file);
    return r;
}

/* Mono looks for the plain name, then the one with A. */
EXPORT int GetPrivateProfileStringA(char *s, char *k, char *d, char *b, int n, char *f)
{
    return GetPrivateProfileString(s, k, d, b, n, f);
}

EXPORT int WritePrivateProfileStringA(char *s, char *k, char *v, char *f)
{
    return WritePrivateProfileString(s, k, v, f);
}
