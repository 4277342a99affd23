/* Stand-in for the two Windows profile (.ini) functions of kernel32.dll that cl_Geral declares
 * (GetPrivateProfileStringW, WritePrivateProfileStringW), for Mono on Linux, where no kernel32
 * exists. Built by gcc into libkernel32.so beside GestaoCreditos.exe.
 * Under Mono the strings of these "Declare Unicode" functions (ByVal String, marshalled as VB
 * by-ref strings) arrive, and the result buffer is read back, as UTF-8 bytes; paths arrive with
 * backslashes. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* A new copy of the path with the Windows separators turned into '/'. */
static char *path(const char *w)
{
    char *p = strdup(w), *c;
    for (c = p; *c; c++) if (*c == '\\') *c = '/';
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

int GetPrivateProfileStringW(const char *app, const char *key, const char *def,
                             char *ret, int size, const char *file)
{
    char *f = path(file), *buf = slurp(f);
    const char *end, *line = find(buf, app, key, &end);
    char val[4096] = "";
    int n = 0, i;
    if (line) {
        const char *nl = strchr(line, '\n');
        size_t len = nl ? (size_t)(nl - line) : strlen(line);
        char tmp[4096];
        snprintf(tmp, sizeof tmp, "%.*s", (int)(len < sizeof tmp ? len : sizeof tmp - 1), line);
        snprintf(val, sizeof val, "%s", trim(strchr(tmp, '=') + 1));
    } else if (def) {
        snprintf(val, sizeof val, "%s", def);
    }
    if (size > 0) {
        snprintf(ret, size, "%s", val);
        /* The count is of characters, as the caller takes Left$ of the decoded string. */
        for (i = 0; ret[i]; i++) if ((ret[i] & 0xC0) != 0x80) n++;
    }
    free(f); free(buf);
    return n;
}

int WritePrivateProfileStringW(const char *app, const char *key, const char *value, const char *file)
{
    char *f = path(file), *buf = slurp(f);
    const char *end, *line = find(buf, app, key, &end);
    FILE *o = fopen(f, "wb");
    int ok = o != NULL;
    if (o) {
        if (line) {                       /* replace the line */
            const char *nl = strchr(line, '\n');
            fwrite(buf, 1, line - buf, o);
            if (value) fprintf(o, "%s=%s\n", key, value);
            if (nl) fputs(nl + 1, o);
        } else if (end) {                 /* add the key at the end of its section */
            fwrite(buf, 1, end - buf, o);
            if (end > buf && end[-1] != '\n') fputc('\n', o);
            if (value) fprintf(o, "%s=%s\n", key, value);
            fputs(end, o);
        } else {                          /* add the section */
            fputs(buf, o);
            if (*buf && buf[strlen(buf) - 1] != '\n') fputc('\n', o);
            if (value) fprintf(o, "[%s]\n%s=%s\n", app, key, value);
        }
        fclose(o);
    }
    free(f); free(buf);
    return ok;
}
