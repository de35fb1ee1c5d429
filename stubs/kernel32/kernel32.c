/* Stand-in for kernel32: only the two INI entries the program declares in Functions.vb
 * (GetPrivateProfileString and WritePrivateProfileStringA). Windows DLLs can't be had under Mono,
 * so this is built as libkernel32.so beside the .exe, where Mono finds it for "kernel32".
 * It does the INI work as Windows does: sections and keys match without regard to case, a missing
 * key gives the default, the caller's buffer is filled up to its size, and a write creates the file,
 * section or key as needed or replaces the existing value. A backslash in a path is a separator. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *unix_path(const char *path)
{
    char *p = strdup(path ? path : ""), *c;
    for (c = p; *c; c++)
        if (*c == '\\') *c = '/';
    return p;
}

static char *read_all(const char *path)
{
    char *p = unix_path(path), *buf;
    FILE *f = fopen(p, "rb");
    long n;
    free(p);
    if (!f) return calloc(1, 1);
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    fseek(f, 0, SEEK_SET);
    buf = calloc(1, n + 1);
    if (fread(buf, 1, n, f) != (size_t)n) buf[0] = 0;
    fclose(f);
    return buf;
}

/* Trims the span [*s, *e) of blanks at both ends. */
static void trim(const char **s, const char **e)
{
    while (*s < *e && isspace((unsigned char)**s)) (*s)++;
    while (*e > *s && isspace((unsigned char)(*e)[-1])) (*e)--;
}

static int same(const char *s, const char *e, const char *name)
{
    size_t n = strlen(name);
    return (size_t)(e - s) == n && strncasecmp(s, name, n) == 0;
}

/* Finds key in section. Sets line and line_end to the key's line, or, where the key is missing, to
 * the end of the section's last line (*line = NULL then). Returns 0 where the section is missing. */
static int find(const char *text, const char *section, const char *key,
                const char **line, const char **line_end, const char **vs, const char **ve)
{
    const char *p = text, *e, *s, *t;
    int in = 0, found = 0;
    *line = NULL;
    while (*p) {
        e = strchr(p, '\n');
        if (!e) e = p + strlen(p);
        s = p; t = e;
        trim(&s, &t);
        if (s < t && *s == '[') {
            const char *c = memchr(s, ']', t - s);
            if (in) break;
            if (c) { s++; trim(&s, &c); in = same(s, c, section); found |= in; }
        } else if (in) {
            const char *eq = memchr(s, '=', t - s);
            *line_end = *e ? e + 1 : e;
            if (eq) {
                const char *ks = s, *ke = eq;
                trim(&ks, &ke);
                if (same(ks, ke, key)) {
                    *line = p;
                    *vs = eq + 1; *ve = t;
                    trim(vs, ve);
                    return 1;
                }
            }
        }
        if (in && !*line_end) *line_end = *e ? e + 1 : e;
        p = *e ? e + 1 : e;
    }
    return found;
}

int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *buf, short size, const char *file)
{
    char *text = read_all(file);
    const char *line, *le = NULL, *vs = def ? def : "", *ve = vs + strlen(vs);
    int n;
    if (!find(text, section ? section : "", key ? key : "", &line, &le, &vs, &ve) || !line) {
        vs = def ? def : "";
        ve = vs + strlen(vs);
    }
    n = (int)(ve - vs);
    if (size <= 0) { free(text); return 0; }
    if (n > size - 1) n = size - 1;
    memcpy(buf, vs, n);
    buf[n] = 0;
    free(text);
    return n;
}

int GetPrivateProfileStringA(const char *s, const char *k, const char *d, char *b, short n, const char *f)
{
    return GetPrivateProfileString(s, k, d, b, n, f);
}

long long WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    char *text = read_all(file), *path = unix_path(file);
    const char *line = NULL, *le = NULL, *vs, *ve;
    FILE *f = fopen(path, "wb");
    free(path);
    if (!f) { free(text); return 0; }
    if (!find(text, section, key, &line, &le, &vs, &ve)) {
        fputs(text, f);
        if (*text && text[strlen(text) - 1] != '\n') fputs("\r\n", f);
        fprintf(f, "[%s]\r\n%s=%s\r\n", section, key, value);
    } else if (line) {
        fwrite(text, 1, line - text, f);
        fprintf(f, "%s=%s\r\n", key, value);
        fputs(le, f);
    } else {
        size_t at = le ? (size_t)(le - text) : strlen(text);
        fwrite(text, 1, at, f);
        if (at && text[at - 1] != '\n') fputs("\r\n", f);
        fprintf(f, "%s=%s\r\n", key, value);
        fputs(text + at, f);
    }
    fclose(f);
    free(text);
    return 1;
}
