/* Stands in for kernel32.dll: the ini profile calls that Module1's IniFile declares
   (GetPrivateProfileStringA, GetPrivateProfileIntA, WritePrivateProfileStringA) and Sleep.
   The ini files are real files; sections and keys match case-insensitively as on Windows. */
#include <stdlib.h>
#include <time.h>
#include "winpath.h"

/* Where a section and a key are in an ini file's text. Offsets; -1 when not found. */
struct spot {
    long head, body, end, ins;  /* header line, first body line, end of section, after last non-blank line */
    long key, keyend, next;     /* key line start, end of its text, start of the line after it */
    long name, namelen;         /* the key's name as the file spells it */
    long val, vallen;           /* the value, blanks trimmed */
};

static char *load(const char *path, long *len)
{
    FILE *f = fopen(path, "rb");
    char *buf;

    *len = 0;
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    *len = ftell(f);
    rewind(f);
    buf = malloc(*len + 1);
    *len = fread(buf, 1, *len, f);
    buf[*len] = 0;
    fclose(f);
    return buf;
}

static int same(const char *s, long len, const char *name)
{
    return (long)strlen(name) == len && !strncasecmp(s, name, len);
}

static void find(const char *buf, long len, const char *section, const char *key, struct spot *s)
{
    long ls, le, next, t, a, b;

    s->head = s->body = s->end = s->ins = s->key = -1;
    for (ls = 0; ls < len; ls = next) {
        for (le = ls; le < len && buf[le] != '\n'; le++)
            ;
        next = le < len ? le + 1 : le;
        if (le > ls && buf[le - 1] == '\r')
            le--;
        for (t = ls; t < le && (buf[t] == ' ' || buf[t] == '\t'); t++)
            ;
        if (t < le && buf[t] == '[') {
            if (s->body >= 0)
                break;
            for (a = t + 1; a < le && buf[a] == ' '; a++)
                ;
            for (b = a; b < le && buf[b] != ']'; b++)
                ;
            while (b > a && buf[b - 1] == ' ')
                b--;
            if (same(buf + a, b - a, section))
                s->head = ls, s->body = s->ins = next;
        } else if (s->body >= 0 && t < le) {
            s->ins = next;
            for (b = t; b < le && buf[b] != '='; b++)
                ;
            if (b == le || s->key >= 0)
                continue;
            for (a = b; a > t && (buf[a - 1] == ' ' || buf[a - 1] == '\t'); a--)
                ;
            if (!key || !same(buf + t, a - t, key))
                continue;
            s->key = ls, s->keyend = le, s->next = next, s->name = t, s->namelen = a - t;
            for (a = b + 1; a < le && (buf[a] == ' ' || buf[a] == '\t'); a++)
                ;
            for (b = le; b > a && (buf[b - 1] == ' ' || buf[b - 1] == '\t'); b--)
                ;
            if (b - a >= 2 && (buf[a] == '"' || buf[a] == '\'') && buf[b - 1] == buf[a])
                a++, b--;
            s->val = a, s->vallen = b - a;
        }
    }
    s->end = s->body >= 0 ? ls : -1;
}

/* The value of section/key in the file, or NULL when it is missing. */
static char *lookup(const char *section, const char *key, const char *file, char **buf, long *vallen)
{
    char path[4096];
    long len;
    struct spot s;

    winpath(file, path, sizeof path);
    *buf = load(path, &len);
    if (!*buf || !section || !key)
        return NULL;
    find(*buf, len, section, key, &s);
    if (s.key < 0)
        return NULL;
    *vallen = s.vallen;
    return *buf + s.val;
}

/* Copies the value (or the default, trailing blanks removed) into ret, cut to size - 1
   characters; returns the number of characters copied. */
int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *ret, int size, const char *file)
{
    char *buf;
    long n;
    const char *v = lookup(section, key, file, &buf, &n);

    if (!v) {
        v = def ? def : "";
        for (n = strlen(v); n > 0 && v[n - 1] == ' '; n--)
            ;
    }
    if (size <= 0)
        n = 0;
    else {
        if (n > size - 1)
            n = size - 1;
        memcpy(ret, v, n);
        ret[n] = 0;
    }
    free(buf);
    return n;
}

/* The value read as a decimal (or 0x hexadecimal) number, with its sign; the default when
   the key is missing or empty. */
int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    char *buf, num[64];
    long n;
    const char *v = lookup(section, key, file, &buf, &n);
    long r = def;
    int neg = 0;

    if (v && n > 0) {
        snprintf(num, sizeof num, "%.*s", (int)(n < 63 ? n : 63), v);
        v = num;
        if (*v == '-' || *v == '+')
            neg = *v++ == '-';
        r = (v[0] == '0' && (v[1] == 'x' || v[1] == 'X')) ? strtoul(v + 2, NULL, 16) : strtoul(v, NULL, 10);
        if (neg)
            r = -r;
    }
    free(buf);
    return (int)r;
}

/* Sets section/key to value, adding the key or the section when missing. A null value
   deletes the key, a null key deletes the section; with section, key and value all null
   (the flush call) there is nothing cached, so it just succeeds. Nonzero on success. */
int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    char path[4096], line[8192];
    char *buf;
    long len, cut, skip;
    struct spot s;
    FILE *f;
    int ok;

    if (!section)
        return !key && !value;
    winpath(file, path, sizeof path);
    buf = load(path, &len);
    find(buf ? buf : "", len, section, key, &s);
    line[0] = 0;
    if (!key) {
        if (s.head < 0)
            return free(buf), 1;
        cut = s.head, skip = s.end - s.head;
    } else if (!value) {
        if (s.key < 0)
            return free(buf), 1;
        cut = s.key, skip = s.next - s.key;
    } else if (s.key >= 0) {
        cut = s.key, skip = s.keyend - s.key;
        snprintf(line, sizeof line, "%.*s=%s", (int)s.namelen, buf + s.name, value);
    } else if (s.body >= 0) {
        cut = s.ins, skip = 0;
        snprintf(line, sizeof line, "%s%s=%s\r\n", cut > 0 && buf[cut - 1] != '\n' ? "\r\n" : "", key, value);
    } else {
        cut = len, skip = 0;
        snprintf(line, sizeof line, "%s[%s]\r\n%s=%s\r\n", len > 0 && buf[len - 1] != '\n' ? "\r\n" : "",
                 section, key, value);
    }
    if (!(f = fopen(path, "wb")))
        return free(buf), 0;
    fwrite(buf ? buf : "", 1, cut, f);
    fputs(line, f);
    fwrite((buf ? buf : "") + cut + skip, 1, len - cut - skip, f);
    ok = fclose(f) == 0;
    free(buf);
    return ok;
}

void Sleep(unsigned ms)
{
    struct timespec t = { ms / 1000, (ms % 1000) * 1000000L };

    nanosleep(&t, NULL);
}
