/*
 * Stand-in for the Windows library kernel32, built as libkernel32.so for Mono on Linux.
 * It holds only what the program declares from "kernel32" (Modul_Ini_Datei.vb, Modul_Definitionen.vb):
 * the INI file functions GetPrivateProfileStringA, WritePrivateProfileStringA, GetPrivateProfileSectionA,
 * GetPrivateProfileIntA, WritePrivateProfileSectionA, and Sleep. The INI functions read and write real
 * files with Windows' rules: [section] and key=value lines, names compared without regard to case,
 * the default for a missing key, a null key deletes the section and a null value the key, the file is
 * created on the first write, lengths are returned as Windows returns them, backslashes in the path
 * are taken as '/'. Parameter and result sizes follow the program's Declare statements
 * (VB Integer = 32 bits, VB Long = 64 bits).
 */
#define _GNU_SOURCE
#include <ctype.h>
#include <errno.h>
#include <sched.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>
#include <sys/stat.h>

/* ---- the file as lines ---------------------------------------------------------------------- */

typedef struct {
    char **line;
    size_t n, cap;
    const char *eol; /* line end used when the file is written back */
} ini_t;

static char *path_of(const char *file)
{
    char *p = strdup(file), *c;
    if (p)
        for (c = p; *c; c++)
            if (*c == '\\') *c = '/';
    return p;
}

static void ini_insert(ini_t *f, size_t at, const char *s, size_t len)
{
    if (f->n == f->cap) {
        f->cap = f->cap ? f->cap * 2 : 32;
        f->line = realloc(f->line, f->cap * sizeof(char *));
    }
    memmove(f->line + at + 1, f->line + at, (f->n - at) * sizeof(char *));
    f->line[at] = strndup(s, len);
    f->n++;
}

static void ini_remove(ini_t *f, size_t at)
{
    free(f->line[at]);
    memmove(f->line + at, f->line + at + 1, (f->n - at - 1) * sizeof(char *));
    f->n--;
}

static void ini_free(ini_t *f)
{
    size_t i;
    for (i = 0; i < f->n; i++) free(f->line[i]);
    free(f->line);
}

/* Reads the file; a missing file gives no lines. Returns 0 when the file exists but cannot be read. */
static int ini_load(ini_t *f, const char *path)
{
    FILE *fp;
    char *buf, *s, *e;
    long size;
    struct stat st;

    memset(f, 0, sizeof *f);
    f->eol = "\r\n";
    if (stat(path, &st) == 0 && !S_ISREG(st.st_mode)) return 0;   /* a folder, not a file */
    fp = fopen(path, "rb");
    if (!fp) return errno == ENOENT;
    fseek(fp, 0, SEEK_END);
    size = ftell(fp);
    fseek(fp, 0, SEEK_SET);
    buf = malloc(size + 1);
    size = (long)fread(buf, 1, size, fp);
    fclose(fp);
    buf[size] = 0;
    if (size > 0 && !strstr(buf, "\r\n") && strchr(buf, '\n')) f->eol = "\n";
    for (s = buf; s < buf + size; s = e + 1) {
        size_t len;
        e = memchr(s, '\n', buf + size - s);
        if (!e) e = buf + size;
        len = e - s;
        if (len > 0 && s[len - 1] == '\r') len--;
        ini_insert(f, f->n, s, len);
    }
    free(buf);
    return 1;
}

static int ini_save(ini_t *f, const char *path)
{
    FILE *fp = fopen(path, "wb");
    size_t i;
    if (!fp) return 0;
    for (i = 0; i < f->n; i++) {
        fputs(f->line[i], fp);
        fputs(f->eol, fp);
    }
    return fclose(fp) == 0;
}

/* ---- reading lines ---------------------------------------------------------------------------- */

static void trim(const char **s, size_t *len)
{
    while (*len && isspace((unsigned char)**s)) (*s)++, (*len)--;
    while (*len && isspace((unsigned char)(*s)[*len - 1])) (*len)--;
}

static const char *skip_bom(ini_t *f, size_t i)
{
    const char *s = f->line[i];
    if (i == 0 && !strncmp(s, "\xEF\xBB\xBF", 3)) s += 3;
    return s;
}

/* A "[name]" line: gives the trimmed name. */
static int is_section(ini_t *f, size_t i, const char **name, size_t *len)
{
    const char *s = skip_bom(f, i), *e;
    while (isspace((unsigned char)*s)) s++;
    if (*s != '[') return 0;
    s++;
    e = strchr(s, ']');
    *name = s;
    *len = e ? (size_t)(e - s) : strlen(s);
    trim(name, len);
    return 1;
}

/* A key line inside a section (not blank, not a ";" comment): gives the trimmed key and value. */
static int is_key(ini_t *f, size_t i, const char **key, size_t *klen, const char **val, size_t *vlen)
{
    const char *s = skip_bom(f, i), *eq;
    size_t len = strlen(s);
    trim(&s, &len);
    if (len == 0 || *s == ';') return 0;
    eq = memchr(s, '=', len);
    *key = s;
    *klen = eq ? (size_t)(eq - s) : len;
    *val = eq ? eq + 1 : s + len;
    *vlen = eq ? len - (eq + 1 - s) : 0;
    trim(key, klen);
    trim(val, vlen);
    return 1;
}

static int same(const char *a, size_t alen, const char *b)
{
    return alen == strlen(b) && strncasecmp(a, b, alen) == 0;
}

/* Index of the header of the first section with this name, or -1; *end is the line after it. */
static long find_section(ini_t *f, const char *section, size_t from, size_t *end)
{
    size_t i, j, len;
    const char *name;
    for (i = from; i < f->n; i++) {
        if (is_section(f, i, &name, &len) && same(name, len, section)) {
            for (j = i + 1; j < f->n && !is_section(f, j, &name, &len); j++);
            *end = j;
            return (long)i;
        }
    }
    return -1;
}

static long find_key(ini_t *f, size_t start, size_t end, const char *key, const char **val, size_t *vlen)
{
    size_t i, klen;
    const char *k;
    for (i = start + 1; i < end; i++)
        if (is_key(f, i, &k, &klen, val, vlen) && same(k, klen, key)) return (long)i;
    return -1;
}

/* ---- copying into the caller's buffer ---------------------------------------------------------- */

/* One string: cut to size - 1 characters when the buffer is too small; returns the length copied. */
static size_t copy_string(char *buf, size_t size, const char *s, size_t len)
{
    if (!buf || size == 0) return 0;
    if (len > size - 1) len = size - 1;
    memcpy(buf, s, len);
    buf[len] = 0;
    return len;
}

/* A list of strings, each ended by a null, with one more null at the end. When the buffer is too
 * small the list is cut, ended by two nulls, and size - 2 is returned. */
typedef struct {
    char *buf;
    size_t size, pos;
    int cut;
} list_t;

static void list_add(list_t *l, const char *s, size_t len)
{
    if (l->cut || l->size < 2) {
        l->cut = 1;
        return;
    }
    if (l->pos + len + 2 > l->size) {
        memcpy(l->buf + l->pos, s, l->size - 2 - l->pos);
        l->cut = 1;
        return;
    }
    memcpy(l->buf + l->pos, s, len);
    l->pos += len;
    l->buf[l->pos++] = 0;
}

static size_t list_end(list_t *l)
{
    if (!l->buf || l->size == 0) return 0;
    if (l->size == 1) {
        l->buf[0] = 0;
        return 0;
    }
    if (l->cut) {
        l->buf[l->size - 2] = 0;
        l->buf[l->size - 1] = 0;
        return l->size - 2;
    }
    l->buf[l->pos] = 0;
    if (l->pos == 0) l->buf[1] = 0;
    return l->pos;
}

/* ---- the functions ------------------------------------------------------------------------------ */

int GetPrivateProfileStringA(const char *section, const char *key, const char *def, char *buf, int size,
                             const char *file)
{
    ini_t f;
    char *path;
    size_t i, end, len, result;
    long s, k;
    const char *name, *val;

    if (!buf || size <= 0 || !file) return 0;
    path = path_of(file);
    ini_load(&f, path);
    free(path);

    if (!section || !key) {
        /* no section: the names of all sections; no key: the names of all keys in the section */
        list_t l = {buf, (size_t)size, 0, 0};
        if (!section) {
            for (i = 0; i < f.n; i++)
                if (is_section(&f, i, &name, &len)) list_add(&l, name, len);
        } else if ((s = find_section(&f, section, 0, &end)) >= 0) {
            for (i = s + 1; i < end; i++)
                if (is_key(&f, i, &name, &len, &val, &result)) list_add(&l, name, len);
        }
        result = list_end(&l);
    } else if ((s = find_section(&f, section, 0, &end)) >= 0 && (k = find_key(&f, s, end, key, &val, &len)) >= 0) {
        /* a value in matching quotes is given without them */
        if (len >= 2 && (val[0] == '"' || val[0] == '\'') && val[len - 1] == val[0]) val++, len -= 2;
        result = copy_string(buf, size, val, len);
    } else {
        /* the default, without trailing blanks */
        if (!def) def = "";
        len = strlen(def);
        while (len && def[len - 1] == ' ') len--;
        result = copy_string(buf, size, def, len);
    }
    ini_free(&f);
    return (int)result;
}

int GetPrivateProfileSectionA(const char *section, char *buf, int size, const char *file)
{
    ini_t f;
    char *path, *entry;
    size_t i, end, klen, vlen;
    long s;
    const char *k, *v;
    list_t l = {buf, size > 0 ? (size_t)size : 0, 0, 0};

    if (!buf || size <= 0 || !section || !file) return 0;
    path = path_of(file);
    ini_load(&f, path);
    free(path);
    if ((s = find_section(&f, section, 0, &end)) >= 0) {
        for (i = s + 1; i < end; i++) {
            if (!is_key(&f, i, &k, &klen, &v, &vlen)) continue;
            if (strchr(f.line[i], '=')) {
                entry = malloc(klen + vlen + 2);
                memcpy(entry, k, klen);
                entry[klen] = '=';
                memcpy(entry + klen + 1, v, vlen);
                list_add(&l, entry, klen + vlen + 1);
                free(entry);
            } else {
                list_add(&l, k, klen);
            }
        }
    }
    ini_free(&f);
    return (int)list_end(&l);
}

/* The number at the start of the value (sign, and 0x / 0o / 0b prefixes as Windows reads them);
 * the default when the key is missing or empty, 0 when the value does not start with a number. */
int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    char buf[256], *p;
    int neg = 0, base = 10, d;
    uint32_t n = 0;

    if (GetPrivateProfileStringA(section, key, "", buf, sizeof buf, file) == 0) return def;
    p = buf;
    while (isspace((unsigned char)*p)) p++;
    if (*p == '+' || *p == '-') neg = *p++ == '-';
    if (p[0] == '0' && (p[1] == 'x' || p[1] == 'X')) base = 16, p += 2;
    else if (p[0] == '0' && (p[1] == 'o' || p[1] == 'O')) base = 8, p += 2;
    else if (p[0] == '0' && (p[1] == 'b' || p[1] == 'B')) base = 2, p += 2;
    for (;; p++) {
        if (isdigit((unsigned char)*p)) d = *p - '0';
        else if (isxdigit((unsigned char)*p)) d = tolower((unsigned char)*p) - 'a' + 10;
        else break;
        if (d >= base) break;
        n = n * base + d;
    }
    return (int32_t)(neg ? 0u - n : n);
}

static void delete_section(ini_t *f, const char *section)
{
    size_t end;
    long s;
    while ((s = find_section(f, section, 0, &end)) >= 0)
        while (end-- > (size_t)s) ini_remove(f, s);
}

/* Where a new line of a section goes: after its last line that is not blank. */
static size_t section_tail(ini_t *f, size_t s, size_t end)
{
    while (end > s + 1 && f->line[end - 1][strspn(f->line[end - 1], " \t")] == 0) end--;
    return end;
}

/* A new section at the end of the file, after a blank line. */
static size_t append_section(ini_t *f, const char *section)
{
    char *head;
    if (f->n > 0 && f->line[f->n - 1][0] != 0) ini_insert(f, f->n, "", 0);
    head = malloc(strlen(section) + 3);
    sprintf(head, "[%s]", section);
    ini_insert(f, f->n, head, strlen(head));
    free(head);
    return f->n - 1;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    ini_t f;
    char *path, *line;
    size_t end, vlen;
    long s, k;
    const char *v;
    int ok = 1, changed = 0;

    if (!section || !file) return !section && !key && !value;
    path = path_of(file);
    if (!ini_load(&f, path)) {
        free(path);
        return 0;
    }
    if (!key) {
        size_t n = f.n;
        delete_section(&f, section);
        changed = f.n != n;
    } else if (!value) {
        if ((s = find_section(&f, section, 0, &end)) >= 0 && (k = find_key(&f, s, end, key, &v, &vlen)) >= 0) {
            ini_remove(&f, k);
            changed = 1;
        }
    } else {
        line = malloc(strlen(key) + strlen(value) + 2);
        sprintf(line, "%s=%s", key, value);
        if ((s = find_section(&f, section, 0, &end)) < 0) {
            s = append_section(&f, section);
            end = f.n;
        }
        if ((k = find_key(&f, s, end, key, &v, &vlen)) >= 0) {
            /* the key keeps its spelling in the file, the value is replaced */
            const char *name = skip_bom(&f, k), *eq = strchr(name, '=');
            size_t nlen = eq ? (size_t)(eq - name) : strlen(name);
            trim(&name, &nlen);
            sprintf(line, "%.*s=%s", (int)nlen, name, value);
            if (strcmp(line, f.line[k])) {
                ini_remove(&f, k);
                ini_insert(&f, k, line, strlen(line));
                changed = 1;
            }
        } else {
            ini_insert(&f, section_tail(&f, s, end), line, strlen(line));
            changed = 1;
        }
        free(line);
    }
    if (changed) ok = ini_save(&f, path);
    ini_free(&f);
    free(path);
    return ok;
}

/* entries: "key=value\0key=value\0\0". All lines of the section are replaced by them. */
int WritePrivateProfileSectionA(const char *section, const char *entries, const char *file)
{
    ini_t f;
    char *path;
    size_t end, at, len;
    long s;
    const char *e;
    int ok;

    if (!section || !file) return 0;
    if (!entries) return WritePrivateProfileStringA(section, NULL, NULL, file);
    path = path_of(file);
    if (!ini_load(&f, path)) {
        free(path);
        return 0;
    }
    if ((s = find_section(&f, section, 0, &end)) >= 0) {
        at = section_tail(&f, s, end);
        while (at-- > (size_t)s + 1) ini_remove(&f, at);
    } else {
        s = append_section(&f, section);
    }
    at = s + 1;
    for (e = entries; *e; e += len + 1) {
        len = strlen(e);
        ini_insert(&f, at++, e, len);
    }
    ok = ini_save(&f, path);
    ini_free(&f);
    free(path);
    return ok;
}

void Sleep(uint32_t milliseconds)
{
    struct timespec t;
    if (milliseconds == 0) {
        sched_yield();
        return;
    }
    t.tv_sec = milliseconds / 1000;
    t.tv_nsec = (milliseconds % 1000) * 1000000L;
    while (nanosleep(&t, &t) == -1 && errno == EINTR);
}
