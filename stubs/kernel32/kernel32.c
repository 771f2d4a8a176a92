/* Stand-in for the two INI calls of the Windows kernel32 library that module inidatei declares
 * (GetPrivateProfileString, WritePrivateProfileString). Mono cannot load kernel32, so the build
 * makes libkernel32.so from this file beside VeltaRex.exe. As on Windows, section and key names
 * are compared without regard to case, an absent key gives the default, and a value of NULL
 * deletes the key. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Reads the whole file, or gives an empty text when there is none. */
static char *read_all(const char *path)
{
    FILE *f = fopen(path, "rb");
    long n = 0;
    char *buf;
    if (f) { fseek(f, 0, SEEK_END); n = ftell(f); fseek(f, 0, SEEK_SET); }
    buf = calloc(n + 1, 1);
    if (f) { n = fread(buf, 1, n, f); buf[n] = 0; fclose(f); }
    return buf;
}

/* Finds key in section; copies its value into out (at most outlen bytes) and returns 1 if found. */
static int lookup(const char *text, const char *section, const char *key, char *out, size_t outlen)
{
    char *copy = strdup(text), *line, *save = NULL;
    int in_section = 0, found = 0;
    for (line = strtok_r(copy, "\n", &save); line && !found; line = strtok_r(NULL, "\n", &save)) {
        char *t = trim(line), *eq;
        if (*t == '[') {
            char *end = strchr(t, ']');
            if (end) *end = 0;
            in_section = strcasecmp(trim(t + 1), section) == 0;
        } else if (in_section && (eq = strchr(t, '=')) != NULL) {
            *eq = 0;
            if (strcasecmp(trim(t), key) == 0) {
                snprintf(out, outlen, "%s", trim(eq + 1));
                found = 1;
            }
        }
    }
    free(copy);
    return found;
}

int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *ret, int size, const char *path)
{
    char *text;
    if (size <= 0) return 0;
    text = read_all(path);
    if (!section || !key || !lookup(text, section, key, ret, size))
        snprintf(ret, size, "%s", def ? def : "");
    free(text);
    return (int)strlen(ret);
}

int WritePrivateProfileString(const char *section, const char *key, const char *val,
                              const char *path)
{
    char *text = read_all(path), *copy = strdup(text), *line, *save = NULL;
    FILE *f;
    int in_section = 0, done = 0;
    if (!section || !key) { free(text); free(copy); return 0; }
    f = fopen(path, "wb");
    if (!f) { free(text); free(copy); return 0; }
    for (line = strtok_r(copy, "\n", &save); line; line = strtok_r(NULL, "\n", &save)) {
        char probe[1024], *t;
        snprintf(probe, sizeof probe, "%s", line);
        t = trim(probe);
        if (*t == '[') {
            char *end = strchr(t, ']');
            if (in_section && !done && val) { fprintf(f, "%s=%s\n", key, val); done = 1; }
            if (end) *end = 0;
            in_section = strcasecmp(trim(t + 1), section) == 0;
        } else if (in_section && strchr(t, '=')) {
            *strchr(t, '=') = 0;
            if (strcasecmp(trim(t), key) == 0) {
                if (val && !done) fprintf(f, "%s=%s\n", key, val);
                done = 1;
                continue;
            }
        }
        fprintf(f, "%s\n", line);
    }
    if (!done && val) {
        if (!in_section) fprintf(f, "[%s]\n", section);
        fprintf(f, "%s=%s\n", key, val);
    }
    fclose(f);
    free(text);
    free(copy);
    return 1;
}
