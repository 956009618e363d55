/* Stand-in for the Windows kernel32.dll functions that b_main declares and the program calls
 * (GetPrivateProfileStringA, WritePrivateProfileStringA, QueryPerformanceFrequency), as a native
 * libkernel32.so that Mono loads from beside the assembly.
 * Build: gcc -shared -fPIC -o libkernel32.so kernel32.c */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* Windows paths come with backslashes. */
static void unix_path(const char *in, char *out, size_t n) {
    size_t i;
    for (i = 0; in[i] && i < n - 1; i++) out[i] = in[i] == '\\' ? '/' : in[i];
    out[i] = 0;
}

static char *trim(char *s) {
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Reads the whole file into memory; NULL when it cannot be opened. */
static char *read_all(const char *file) {
    char path[4096], *buf;
    long len;
    FILE *f;
    unix_path(file, path, sizeof path);
    if (!(f = fopen(path, "rb"))) return NULL;
    fseek(f, 0, SEEK_END);
    len = ftell(f);
    fseek(f, 0, SEEK_SET);
    buf = calloc(len + 1, 1);
    if (fread(buf, 1, len, f) != (size_t)len) len = 0;
    buf[len] = 0;
    fclose(f);
    return buf;
}

/* Splits off the next line, without its line end; NULL at the end of the text. */
static char *next_line(char **rest) {
    char *line = *rest, *end;
    size_t n;
    if (!line || !*line) return NULL;
    end = strchr(line, '\n');
    if (end) { *end = 0; *rest = end + 1; } else *rest = line + strlen(line);
    n = strlen(line);
    if (n && line[n - 1] == '\r') line[n - 1] = 0;
    return line;
}

/* Is line (already trimmed) the header of section? */
static int is_section(char *line, const char *section) {
    size_t n = strlen(line);
    if (n < 2 || line[0] != '[' || line[n - 1] != ']') return 0;
    line[n - 1] = 0;
    n = strcasecmp(trim(line + 1), section) == 0;
    return (int)n;
}

/* If line is "key = value" for key, returns the trimmed value (line is changed). */
static char *key_value(char *line, const char *key) {
    char *eq = strchr(line, '=');
    if (!eq || line[0] == '[') return NULL;
    *eq = 0;
    if (strcasecmp(trim(line), key) != 0) { *eq = '='; return NULL; }
    return trim(eq + 1);
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buffer, int size, const char *file) {
    char *text = read_all(file), *rest = text, *line, *value = NULL;
    int in_section = 0, bytes, chars = 0, i;
    if (text) {
        while ((line = next_line(&rest))) {
            char *t = trim(line);
            if (t[0] == '[') in_section = is_section(t, section);
            else if (in_section && (value = key_value(t, key))) break;
        }
    }
    if (!value) value = (char *)(def ? def : "");
    bytes = (int)strlen(value);
    if (bytes > size - 1) bytes = size - 1;
    /* never cut a UTF-8 character in two */
    while (bytes > 0 && ((unsigned char)value[bytes] & 0xC0) == 0x80) bytes--;
    memmove(buffer, value, bytes);
    buffer[bytes] = 0;
    for (i = 0; i < bytes; i++)
        if (((unsigned char)buffer[i] & 0xC0) != 0x80) chars++;
    free(text);
    return chars;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file) {
    char path[4096], *text = read_all(file), *rest = text, *line;
    int in_section = 0, found_section = 0, done = 0;
    FILE *f;
    unix_path(file, path, sizeof path);
    if (!(f = fopen(path, "wb"))) { free(text); return 0; }
    if (text) {
        while ((line = next_line(&rest))) {
            char copy[4096];
            snprintf(copy, sizeof copy, "%s", line);
            char *t = trim(copy);
            if (t[0] == '[') {
                if (in_section && !done) { fprintf(f, "%s=%s\r\n", key, value); done = 1; }
                in_section = is_section(t, section);
                found_section |= in_section;
            } else if (in_section && !done && key_value(t, key)) {
                fprintf(f, "%s=%s\r\n", key, value);
                done = 1;
                continue;
            }
            fprintf(f, "%s\r\n", line);
        }
    }
    if (!done) {
        if (!found_section) fprintf(f, "[%s]\r\n", section);
        fprintf(f, "%s=%s\r\n", key, value);
    }
    fclose(f);
    free(text);
    return 1;
}

/* The clock it would count with is CLOCK_MONOTONIC, in nanoseconds. */
int QueryPerformanceFrequency(long long *frequency) {
    *frequency = 1000000000LL;
    return 1;
}
