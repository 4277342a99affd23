/* Stand-in for the two Windows profile (.ini) functions of kernel32.dll that cl_Geral declares
 * (GetPrivateProfileStringW, WritePrivateProfileStringW), for Mono on Linux, where no kernel32
 * exists. Built by gcc into libkernel32.so beside GestaoCreditos.exe.
 * Under Mono, with "Declare Unicode", the input strings arrive as UTF-16 while the ByVal String
 * buffer for the result is passed and read back as UTF-8 bytes; paths arrive with backslashes. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <stdint.h>

/* UTF-16 (NUL-terminated) to a new UTF-8 string. */
static char *utf8(const uint16_t *w)
{
    size_t n = 0, i, o = 0;
    char *s;
    if (!w) return NULL;
    if (((const unsigned char *)w)[0] && ((const unsigned char *)w)[1]) return strdup((const char *)w);
    while (w[n]) n++;
    s = malloc(n * 3 + 1);
    for (i = 0; i < n; i++) {
        unsigned c = w[i];
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < n) c = 0x10000 + ((c - 0xD800) << 10) + (w[++i] - 0xDC00);
        if (c < 0x80) s[o++] = (char)c;
        else if (c < 0x800) { s[o++] = 0xC0 | (c >> 6); s[o++] = 0x80 | (c & 0x3F); }
        else if (c < 0x10000) { s[o++] = 0xE0 | (c >> 12); s[o++] = 0x80 | ((c >> 6) & 0x3F); s[o++] = 0x80 | (c & 0x3F); }
        else { s[o++] = 0xF0 | (c >> 18); s[o++] = 0x80 | ((c >> 12) & 0x3F); s[o++] = 0x80 | ((c >> 6) & 0x3F); s[o++] = 0x80 | (c & 0x3F); }
    }
    s[o] = 0;
    return s;
}

static char *path(const uint16_t *w)
{
    char *p = utf8(w), *c;
    for (c = p; c && *c; c++) if (*c == '\\') *c = '/';
    return p;
}

static char *trim(char *s)
{
    char *e;
    while (*s == ' ' || *s == '\t') s++;
    e = s + strlen(s);
    while (e > s && (e[-1] == ' ' || e[-1] == '\t' || e[-1] == '\r' || e[-1] == '\n')) *--e = 0;
    return s;
}

/* Reads the whole file (or an empty string) into a new buffer. */
static char *slurp(const char *file)
{
    FILE *f = fopen(file, "rb");
    long n = 0;
    char *b;
    if (f) { fseek(f, 0, SEEK_END); n = ftell(f); fseek(f, 0, SEEK_SET); }
    b = calloc(n + 1, 1);
    if (f) { if (fread(b, 1, n, f) != (size_t)n) n = 0; b[n] = 0; fclose(f); }
    return b;
}

/* Finds key in section: returns the line holding it and, in *sect_end, where the section ends
 * (or NULL when the section does not exist). Lines are NUL-free views into buf. */
static const char *find(const char *buf, const char *sect, const char *key, const char **sect_end)
{
    const char *line = buf, *found = NULL;
    int in = 0;
    *sect_end = NULL;
    while (*line) {
        const char *nl = strchr(line, '\n');
        size_t len = nl ? (size_t)(nl - line + 1) : strlen(line);
        char tmp[4096], *t;
        snprintf(tmp, sizeof tmp, "%.*s", (int)(len < sizeof tmp ? len : sizeof tmp - 1), line);
        t = trim(tmp);
        if (*t == '[') {
            char *e = strchr(t, ']');
            if (e) *e = 0;
            if (in) return found;
            in = strcasecmp(trim(t + 1), sect) == 0;
            if (in) *sect_end = line + len;
        } else if (in) {
            char *eq = strchr(t, '=');
            if (*t) *sect_end = line + len;
            if (eq && !found) {
                *eq = 0;
                if (strcasecmp(trim(t), key) == 0) found = line;
            }
        }
        line += len;
    }
    return found;
}

int GetPrivateProfileStringW(const uint16_t *app, const uint16_t *key, const uint16_t *def,
                             char *ret, int size, const uint16_t *file)
{
    char *a = utf8(app), *k = utf8(key), *d = utf8(def), *f = path(file), *buf = slurp(f);
    const char *end, *line = find(buf, a, k, &end);
    char val[4096] = "";
    int n = 0, i;
    if (line) {
        const char *nl = strchr(line, '\n');
        size_t len = nl ? (size_t)(nl - line) : strlen(line);
        char tmp[4096];
        snprintf(tmp, sizeof tmp, "%.*s", (int)(len < sizeof tmp ? len : sizeof tmp - 1), line);
        snprintf(val, sizeof val, "%s", trim(strchr(tmp, '=') + 1));
    } else if (d) {
        snprintf(val, sizeof val, "%s", d);
    }
    if (size > 0) {
        snprintf(ret, size, "%s", val);
        /* The count is of characters, as the caller takes Left$ of the decoded string. */
        for (i = 0; ret[i]; i++) if ((ret[i] & 0xC0) != 0x80) n++;
    }
    free(a); free(k); free(d); free(f); free(buf);
    return n;
}

int WritePrivateProfileStringW(const uint16_t *app, const uint16_t *key, const uint16_t *value,
                               const uint16_t *file)
{
    char *a = utf8(app), *k = utf8(key), *v = utf8(value), *f = path(file), *buf = slurp(f);
    const char *end, *line = find(buf, a, k, &end);
    FILE *o = fopen(f, "wb");
    int ok = o != NULL;
    if (o) {
        if (line) {                       /* replace the line */
            const char *nl = strchr(line, '\n');
            fwrite(buf, 1, line - buf, o);
            if (v) fprintf(o, "%s=%s\n", k, v);
            if (nl) fputs(nl + 1, o);
        } else if (end) {                 /* add the key at the end of its section */
            fwrite(buf, 1, end - buf, o);
            if (end > buf && end[-1] != '\n') fputc('\n', o);
            if (v) fprintf(o, "%s=%s\n", k, v);
            fputs(end, o);
        } else {                          /* add the section */
            fputs(buf, o);
            if (*buf && buf[strlen(buf) - 1] != '\n') fputc('\n', o);
            if (v) fprintf(o, "[%s]\n%s=%s\n", a, k, v);
        }
        fclose(o);
    }
    free(a); free(k); free(v); free(f); free(buf);
    return ok;
}
