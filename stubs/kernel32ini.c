/* Stand-in for the kernel32 INI calls (GetPrivateProfileStringA, GetPrivateProfileIntA,
 * WritePrivateProfileStringA) that the Windows programs of this suite declare. Each program's
 * App.config maps "kernel32" and "kernel32.dll" here with dllmap, so their Declares stay as they are.
 * Windows' semantics: section and key match without case; the default comes back when the file,
 * section or key is missing; the value is cut to the buffer; a write creates the file and the
 * section and replaces the key; a null key deletes the section, a null value the key; '\' in a
 * path is read as '/', and a drive letter is dropped. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *unix_path(const char *p)
{
    char *s, *c;
    if (p == NULL || *p == '\0') return NULL;
    if (isalpha((unsigned char)p[0]) && p[1] == ':') p += 2;
    s = strdup(p);
    for (c = s; *c; c++) if (*c == '\\') *c = '/';
    return s;
}

static char *read_all(const char *path)
{
    FILE *f = fopen(path, "rb");
    long n;
    char *buf;
    if (f == NULL) return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    fseek(f, 0, SEEK_SET);
    buf = malloc(n + 1);
    n = (long)fread(buf, 1, n, f);
    buf[n] = '\0';
    fclose(f);
    return buf;
}

static char *trim(char *s)
{
    char *e;
    while (*s == ' ' || *s == '\t') s++;
    e = s + strlen(s);
    while (e > s && (e[-1] == ' ' || e[-1] == '\t' || e[-1] == '\r' || e[-1] == '\n')) *--e = '\0';
    return s;
}

/* Walks the file line by line; calls back for each section header and each key line. */
typedef int (*visit_fn)(void *ctx, const char *section, const char *key, const char *value,
                        const char *line_start, const char *line_end);

static void walk(const char *text, visit_fn fn, void *ctx)
{
    char section[512] = "";
    const char *p = text;
    int have_section = 0;
    while (*p) {
        const char *end = strchr(p, '\n');
        const char *next = end ? end + 1 : p + strlen(p);
        size_t len = (end ? (size_t)(end - p) : strlen(p));
        char *line = malloc(len + 1), *t;
        memcpy(line, p, len);
        line[len] = '\0';
        t = trim(line);
        if (*t == '[') {
            char *close = strchr(t, ']');
            if (close) *close = '\0';
            snprintf(section, sizeof section, "%s", trim(t + 1));
            have_section = 1;
            if (fn(ctx, section, NULL, NULL, p, next)) { free(line); return; }
        } else if (have_section && *t && *t != ';') {
            char *eq = strchr(t, '=');
            char *val = eq ? eq + 1 : (char *)"";
            size_t vl;
            if (eq) *eq = '\0';
            val = trim(val);
            vl = strlen(val);
            if (vl >= 2 && ((val[0] == '"' && val[vl - 1] == '"') || (val[0] == '\'' && val[vl - 1] == '\''))) {
                val[vl - 1] = '\0';
                val++;
            }
            if (fn(ctx, section, trim(t), val, p, next)) { free(line); return; }
        }
        free(line);
        p = next;
    }
}

struct find { const char *section, *key; char *value; int found_section; };

static int find_visit(void *c, const char *section, const char *key, const char *value, const char *a, const char *b)
{
    struct find *f = c;
    (void)a; (void)b;
    if (strcasecmp(section, f->section) != 0) return 0;
    f->found_section = 1;
    if (key && strcasecmp(key, f->key) == 0) { f->value = strdup(value); return 1; }
    return 0;
}

struct list { const char *section; char *out; unsigned size, used; };

static void list_add(struct list *l, const char *name)
{
    size_t n = strlen(name);
    if (l->size < 2) return;
    if (l->used + n + 2 > l->size) n = l->size - 2 - l->used;
    memcpy(l->out + l->used, name, n);
    l->used += (unsigned)n;
    l->out[l->used++] = '\0';
}

static int list_visit(void *c, const char *section, const char *key, const char *value, const char *a, const char *b)
{
    struct list *l = c;
    (void)value; (void)a; (void)b;
    if (l->used + 2 >= l->size) return 1;
    if (l->section == NULL && key == NULL) list_add(l, section);
    else if (l->section && key && strcasecmp(section, l->section) == 0) list_add(l, key);
    return 0;
}

unsigned GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                  char *out, unsigned size, const char *file)
{
    char *path = unix_path(file), *text = path ? read_all(path) : NULL;
    char *value = NULL, *d;
    unsigned n;
    free(path);
    if (out == NULL || size == 0) { free(text); return 0; }
    if (section == NULL || key == NULL) {
        struct list l = { section, out, size, 0 };
        if (text) walk(text, list_visit, &l);
        free(text);
        out[l.used] = '\0';
        return l.used;
    }
    if (text) {
        struct find f = { section, key, NULL, 0 };
        walk(text, find_visit, &f);
        value = f.value;
        free(text);
    }
    if (value == NULL) {
        value = strdup(def ? def : "");
        for (d = value + strlen(value); d > value && d[-1] == ' '; ) *--d = '\0';
    }
    n = (unsigned)strlen(value);
    if (n > size - 1) n = size - 1;
    memcpy(out, value, n);
    out[n] = '\0';
    free(value);
    return n;
}

int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    char buf[64];
    if (GetPrivateProfileStringA(section, key, "", buf, sizeof buf, file) == 0) return def;
    return atoi(buf);
}

struct edit { const char *section, *key; const char *sec_start, *sec_end, *key_start, *key_end; int in; };

static int edit_visit(void *c, const char *section, const char *key, const char *value, const char *a, const char *b)
{
    struct edit *e = c;
    (void)value;
    if (key == NULL) {
        e->in = strcasecmp(section, e->section) == 0 && e->sec_start == NULL;
        if (e->in) e->sec_start = a;
        else if (e->sec_start && e->sec_end == NULL) e->sec_end = a;
        return e->sec_end != NULL && (e->key == NULL || e->key_start != NULL);
    }
    if (e->in && e->key && e->key_start == NULL && strcasecmp(key, e->key) == 0) { e->key_start = a; e->key_end = b; }
    return 0;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    char *path = unix_path(file), *text;
    struct edit e;
    FILE *f;
    const char *tail;
    if (path == NULL || section == NULL) { free(path); return 0; } /* a flush: nothing is cached here */
    text = read_all(path);
    if (text == NULL) text = strdup("");
    memset(&e, 0, sizeof e);
    e.section = section;
    e.key = key;
    walk(text, edit_visit, &e);
    f = fopen(path, "wb");
    free(path);
    if (f == NULL) { free(text); return 0; }
    if (e.sec_start && e.sec_end == NULL) e.sec_end = text + strlen(text);
    if (key == NULL) {                                  /* delete the section */
        if (e.sec_start) { fwrite(text, 1, e.sec_start - text, f); fputs(e.sec_end, f); }
        else fputs(text, f);
    } else if (e.key_start) {                           /* replace or delete the key */
        fwrite(text, 1, e.key_start - text, f);
        if (value) fprintf(f, "%s=%s\r\n", key, value);
        fputs(e.key_end, f);
    } else if (value == NULL) {
        fputs(text, f);
    } else if (e.sec_start) {                           /* add the key at the end of its section */
        const char *at = e.sec_end;
        fwrite(text, 1, at - text, f);
        if (at > text && at[-1] != '\n') fputs("\r\n", f);
        fprintf(f, "%s=%s\r\n", key, value);
        fputs(at, f);
    } else {                                            /* new section at the end */
        tail = text + strlen(text);
        fputs(text, f);
        if (tail > text && tail[-1] != '\n') fputs("\r\n", f);
        fprintf(f, "[%s]\r\n%s=%s\r\n", section, key, value);
    }
    fclose(f);
    free(text);
    return 1;
}
