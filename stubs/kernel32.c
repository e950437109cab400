/* Stand-in for the two INI calls of Windows' kernel32 that Form1 declares
 * (GetPrivateProfileStringA, WritePrivateProfileStringA), which Linux lacks. The build
 * compiles it off Windows as libkernel32.so beside the program, where Mono finds it for
 * Lib "kernel32". It keeps Windows' rules: names match whatever their case, values come
 * back without surrounding blanks, a backslash in the path is a separator. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* Where a key stands in the text of an INI file. */
struct spot {
    long line, line_end;   /* the key's line, with its line break; line is -1 if absent */
    long section_end;      /* after the section's last line that is not blank */
    int has_section;
    const char *value;
    size_t value_len;
};

static FILE *open_file(const char *path, const char *mode)
{
    char *name = strdup(path), *c;
    FILE *f;
    for (c = name; *c; c++)
        if (*c == '\\')
            *c = '/';
    f = fopen(name, mode);
    free(name);
    return f;
}

static char *read_file(const char *path, long *len)
{
    FILE *f = open_file(path, "rb");
    char *text;
    *len = 0;
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    *len = ftell(f);
    fseek(f, 0, SEEK_SET);
    text = malloc(*len + 1);
    *len = (long)fread(text, 1, *len, f);
    text[*len] = '\0';
    fclose(f);
    return text;
}

static const char *trim(const char *s, const char *e, size_t *len)
{
    while (s < e && isspace((unsigned char)*s))
        s++;
    while (e > s && isspace((unsigned char)e[-1]))
        e--;
    *len = (size_t)(e - s);
    return s;
}

static int same(const char *s, size_t n, const char *name)
{
    return strlen(name) == n && strncasecmp(s, name, n) == 0;
}

static void find(const char *text, long len, const char *section, const char *key, struct spot *p)
{
    const char *ls = text, *end = text + len;
    int inside = 0;
    memset(p, 0, sizeof *p);
    p->line = -1;
    while (ls < end) {
        const char *le = memchr(ls, '\n', (size_t)(end - ls)), *next, *s, *eq;
        size_t n;
        next = le ? le + 1 : end;
        if (!le)
            le = end;
        s = trim(ls, le, &n);
        if (n > 0 && *s == '[') {
            const char *close = memchr(s, ']', n);
            s = trim(s + 1, close ? close : s + n, &n);
            inside = same(s, n, section);
            if (inside) {
                p->has_section = 1;
                p->section_end = next - text;
            }
        } else if (inside && n > 0) {
            p->section_end = next - text;
            eq = memchr(s, '=', n);
            if (eq && p->line < 0) {
                size_t kn;
                const char *k = trim(s, eq, &kn);
                if (same(k, kn, key)) {
                    p->line = ls - text;
                    p->line_end = next - text;
                    p->value = trim(eq + 1, le, &p->value_len);
                }
            }
        }
        ls = next;
    }
}

unsigned int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                      char *buffer, unsigned int size, const char *path)
{
    long len;
    char *text = read_file(path, &len);
    struct spot p;
    const char *value = def ? def : "";
    size_t n = strlen(value);
    if (text) {
        find(text, len, section, key, &p);
        if (p.line >= 0) {
            value = p.value;
            n = p.value_len;
        }
    }
    if (size == 0)
        n = 0;
    else {
        if (n > size - 1)
            n = size - 1;
        memcpy(buffer, value, n);
        buffer[n] = '\0';
    }
    free(text);
    return (unsigned int)n;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *path)
{
    long len, at, rest;
    char *text = read_file(path, &len);
    struct spot p;
    FILE *f;
    int ok;
    if (!text)
        text = calloc(1, 1);
    find(text, len, section, key, &p);
    if (p.line >= 0) {
        at = p.line;
        rest = p.line_end;
    } else {
        at = rest = p.has_section ? p.section_end : len;
    }
    f = open_file(path, "wb");
    if (!f) {
        free(text);
        return 0;
    }
    fwrite(text, 1, (size_t)at, f);
    if (at > 0 && text[at - 1] != '\n')
        fputs("\r\n", f);
    if (p.line < 0 && !p.has_section)
        fprintf(f, "[%s]\r\n", section);
    fprintf(f, "%s=%s\r\n", key, value);
    fwrite(text + rest, 1, (size_t)(len - rest), f);
    ok = fclose(f) == 0;
    free(text);
    return ok;
}
