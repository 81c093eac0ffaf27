/* Stand-in for the two Kernel32 calls that frmLogin declares, GetPrivateProfileString and
 * WritePrivateProfileString, which Linux lacks. They read and write a real INI file:
 * "[section]" lines, then "key=value" lines. Section and key names are compared without
 * case, as on Windows. Mono finds this library as libKernel32.so beside the program for
 * Lib "Kernel32", and Declare Auto passes the texts as UTF-8 C strings. The program names
 * the file with a '\', which is read as '/'. Only the forms that the program uses are
 * handled: the calls that list or delete names (NULL arguments) return 0.
 * Build: gcc -shared -fPIC -O2 -o libKernel32.so kernel32.c */
#define _GNU_SOURCE
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s))
        s++;
    for (e = s + strlen(s); e > s && isspace((unsigned char)e[-1]); e--)
        ;
    *e = '\0';
    return s;
}

static char *unix_path(const char *file)
{
    char *p = strdup(file), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

/* Splits a line in place: 'S' for "[name]", 'K' for "name=value", 0 for anything else. */
static int parse(char *line, char **name, char **value)
{
    char *s = trim(line), *e;
    if (*s == '[' && (e = strchr(s, ']'))) {
        *e = '\0';
        *name = trim(s + 1);
        return 'S';
    }
    if ((e = strchr(s, '='))) {
        *e = '\0';
        *name = trim(s);
        *value = trim(e + 1);
        return 'K';
    }
    return 0;
}

/* Copies the key's value (or the default, less its trailing blanks) into buf, cut to fit its
 * size in bytes; returns the number of characters copied, without the terminating NUL. */
int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *buf, int size, const char *file)
{
    char *path, *line = NULL, *name, *value, *found = NULL;
    const char *src;
    size_t cap = 0, n;
    int in_section = 0, chars;
    FILE *f;

    if (!buf || size <= 0)
        return 0;
    if (section && key && file) {
        path = unix_path(file);
        f = fopen(path, "r");
        while (f && !found && getline(&line, &cap, f) != -1) {
            int kind = parse(line, &name, &value);
            if (kind == 'S')
                in_section = !strcasecmp(name, section);
            else if (kind == 'K' && in_section && !strcasecmp(name, key))
                found = strdup(value);
        }
        if (f)
            fclose(f);
        free(line);
        free(path);
    }
    src = found ? found : def ? def : "";
    n = strlen(src);
    if (!found)
        while (n > 0 && src[n - 1] == ' ')
            n--;
    if (n > (size_t)size - 1)
        for (n = size - 1; n > 0 && (src[n] & 0xC0) == 0x80; n--)  /* not inside a character */
            ;
    memcpy(buf, src, n);
    buf[n] = '\0';
    free(found);
    for (chars = 0; *buf; buf++)
        chars += (*buf & 0xC0) != 0x80;
    return chars;
}

/* Sets key=value in the section, adding the section at the end and creating the file when
 * they are missing; returns nonzero on success. */
int WritePrivateProfileString(const char *section, const char *key, const char *value,
                              const char *file)
{
    char *path, *line = NULL, *copy, *name, *val, *out = NULL;
    size_t cap = 0, outlen = 0;
    int in_section = 0, done = 0, ends_nl = 1, ok;
    FILE *f, *o, *w;

    if (!section || !key || !value || !file)
        return 0;
    path = unix_path(file);
    f = fopen(path, "r");
    o = open_memstream(&out, &outlen);
    while (f && getline(&line, &cap, f) != -1) {
        int kind;
        copy = strdup(line);
        kind = parse(copy, &name, &val);
        if (kind == 'S') {
            if (in_section && !done) {  /* the section ends without the key: add it there */
                fprintf(o, "%s=%s\n", key, value);
                done = 1;
            }
            in_section = !strcasecmp(name, section);
        }
        if (kind == 'K' && in_section && !done && !strcasecmp(name, key)) {
            fprintf(o, "%s=%s\n", key, value);
            done = 1;
        } else {
            fputs(line, o);
            ends_nl = line[strlen(line) - 1] == '\n';
        }
        free(copy);
    }
    if (f)
        fclose(f);
    free(line);
    if (!done) {
        if (!ends_nl)
            fputc('\n', o);
        if (!in_section)
            fprintf(o, "[%s]\n", section);
        fprintf(o, "%s=%s\n", key, value);
    }
    fclose(o);
    w = fopen(path, "w");
    ok = w && fwrite(out, 1, outlen, w) == outlen;
    if (w && fclose(w) != 0)
        ok = 0;
    free(out);
    free(path);
    return ok;
}
