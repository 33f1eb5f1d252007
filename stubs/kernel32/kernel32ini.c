/*
 * Stand-in for the two INI functions of Windows' kernel32.dll that ModINI declares
 * (GetPrivateProfileStringA, WritePrivateProfileStringA). Mono has no kernel32; the programs'
 * .exe.config maps "kernel32" to this library (dllmap), so ModINI reads and writes real INI files
 * unchanged. Backslashes in file names are read as path separators; section and key names match
 * without regard to case, as on Windows.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *unix_path(const char *name)
{
    char *p = strdup(name), *c;
    for (c = p; *c; c++)
        if (*c == '\\') *c = '/';
    return p;
}

static char *read_all(const char *file)
{
    FILE *f = fopen(file, "rb");
    long n;
    char *buf;
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    fseek(f, 0, SEEK_SET);
    buf = malloc(n + 1);
    n = (long)fread(buf, 1, n, f);
    buf[n] = 0;
    fclose(f);
    return buf;
}

static char *trim(char *s)
{
    char *e;
    while (*s == ' ' || *s == '\t') s++;
    e = s + strlen(s);
    while (e > s && (e[-1] == ' ' || e[-1] == '\t' || e[-1] == '\r' || e[-1] == '\n')) *--e = 0;
    return s;
}

/* Is the line "[section]"? Returns 1 and the name in *name, else 0. */
static int section_of(char *line, char **name)
{
    char *t = trim(line), *e;
    if (*t != '[') return 0;
    e = strchr(t, ']');
    if (!e) return 0;
    *e = 0;
    *name = trim(t + 1);
    return 1;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                             char *ret, int size, const char *file)
{
    char *path, *text, *line, *save = NULL, *name, *eq;
    const char *found = NULL;
    int in = 0, n;
    if (size <= 0) return 0;
    if (!def) def = "";
    ret[0] = 0;
    path = unix_path(file ? file : "");
    text = read_all(path);
    free(path);
    if (text && app && key) {
        for (line = strtok_r(text, "\n", &save); line && !found; line = strtok_r(NULL, "\n", &save)) {
            if (section_of(line, &name)) { in = strcasecmp(name, app) == 0; continue; }
            if (!in || !(eq = strchr(line, '='))) continue;
            *eq = 0;
            if (strcasecmp(trim(line), key) == 0) found = trim(eq + 1);
        }
    }
    if (!found) found = def;
    n = (int)strlen(found);
    if (n > size - 1) n = size - 1;
    memcpy(ret, found, n);
    ret[n] = 0;
    free(text);
    return n;
}

/* value NULL removes the key, key NULL removes the section, app NULL only flushes (nothing to do). */
long WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char *path, *text, *line, *save = NULL, *name, *eq, *copy;
    FILE *out;
    int in = 0, done = 0, seen = 0;
    if (!app || !file) return 1;
    path = unix_path(file);
    text = read_all(path);
    if (!text) text = strdup("");
    out = fopen(path, "wb");
    free(path);
    if (!out) { free(text); return 0; }
    for (line = strtok_r(text, "\n", &save); line; line = strtok_r(NULL, "\n", &save)) {
        copy = strdup(line);
        if (section_of(copy, &name)) {
            if (in && !done && key && value) { fprintf(out, "%s=%s\r\n", key, value); done = 1; }
            in = strcasecmp(name, app) == 0;
            seen |= in;
            free(copy);
            if (in && !key) continue;
            fprintf(out, "%s\n", line);
            continue;
        }
        free(copy);
        if (in && !key) continue;
        if (in && (eq = strchr(line, '='))) {
            copy = strndup(line, eq - line);
            if (strcasecmp(trim(copy), key) == 0) {
                free(copy);
                if (value && !done) fprintf(out, "%s=%s\r\n", key, value);
                done = 1;
                continue;
            }
            free(copy);
        }
        fprintf(out, "%s\n", line);
    }
    if (!done && key && value) {
        if (!seen) fprintf(out, "[%s]\r\n", app);
        fprintf(out, "%s=%s\r\n", key, value);
    }
    fclose(out);
    free(text);
    return 1;
}
