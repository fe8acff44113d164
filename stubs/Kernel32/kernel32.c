/*
 * Stand-in for the three INI functions of the Windows Kernel32 library that IniFile.vb declares.
 * Built with gcc as libKernel32.so and copied beside the executable, where Mono finds it for
 * `Declare ... Lib "Kernel32"`. It does the real INI work on the file: sections in brackets,
 * key=value lines, names compared without case, values trimmed.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

typedef struct { char **lines; int count; } Ini;

static void load(const char *file, Ini *ini)
{
    ini->lines = NULL; ini->count = 0;
    FILE *f = fopen(file, "rb");
    if (!f) return;
    char buf[4096];
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        ini->lines = realloc(ini->lines, sizeof(char *) * (ini->count + 1));
        ini->lines[ini->count++] = strdup(buf);
    }
    fclose(f);
}

static void release(Ini *ini)
{
    for (int i = 0; i < ini->count; i++) free(ini->lines[i]);
    free(ini->lines);
}

/* Copies s without its surrounding blanks into out. */
static void trim(const char *s, size_t n, char *out, size_t size)
{
    while (n && isspace((unsigned char)*s)) { s++; n--; }
    while (n && isspace((unsigned char)s[n - 1])) n--;
    if (n >= size) n = size - 1;
    memcpy(out, s, n); out[n] = 0;
}

/* The section name of a "[name]" line, or NULL. */
static int section_of(const char *line, char *name, size_t size)
{
    const char *s = line;
    while (isspace((unsigned char)*s)) s++;
    if (*s != '[') return 0;
    const char *e = strchr(s, ']');
    if (!e) return 0;
    trim(s + 1, e - s - 1, name, size);
    return 1;
}

/* Splits a "key=value" line; returns 0 for a line without '='. */
static int entry_of(const char *line, char *key, char *value, size_t size)
{
    const char *eq = strchr(line, '=');
    if (!eq || *line == ';') return 0;
    trim(line, eq - line, key, size);
    trim(eq + 1, strlen(eq + 1), value, size);
    size_t n = strlen(value);
    if (n >= 2 && value[0] == '"' && value[n - 1] == '"') { memmove(value, value + 1, n - 2); value[n - 2] = 0; }
    return 1;
}

/* Index of the line that opens the section, or -1. */
static int find_section(Ini *ini, const char *app)
{
    char name[1024];
    for (int i = 0; i < ini->count; i++)
        if (section_of(ini->lines[i], name, sizeof name) && strcasecmp(name, app) == 0) return i;
    return -1;
}

/* Appends text to out, where room is left; the list form ends each text with a null. */
static int put(char *out, int size, int pos, const char *text)
{
    int n = (int)strlen(text);
    if (pos + n + 1 > size - 1) n = size - 2 - pos;
    if (n < 0) return pos;
    memcpy(out + pos, text, n);
    out[pos + n] = 0;
    return pos + n + 1;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *out, short nSize, const char *file)
{
    int size = nSize;
    if (!out || size <= 0) return 0;
    Ini ini; load(file, &ini);
    char name[1024], k[1024], v[1024];
    int pos = 0;
    if (!app || !*app) {
        for (int i = 0; i < ini.count; i++)
            if (section_of(ini.lines[i], name, sizeof name)) pos = put(out, size, pos, name);
    } else if (!key) {
        int s = find_section(&ini, app);
        for (int i = s + 1; s >= 0 && i < ini.count && !section_of(ini.lines[i], name, sizeof name); i++)
            if (entry_of(ini.lines[i], k, v, sizeof k)) pos = put(out, size, pos, k);
    } else {
        const char *found = def ? def : "";
        int s = find_section(&ini, app);
        for (int i = s + 1; s >= 0 && i < ini.count && !section_of(ini.lines[i], name, sizeof name); i++)
            if (entry_of(ini.lines[i], k, v, sizeof k) && strcasecmp(k, key) == 0) { found = v; break; }
        int n = (int)strlen(found);
        if (n > size - 1) n = size - 1;
        memcpy(out, found, n);
        out[n] = 0;
        release(&ini);
        return n;
    }
    release(&ini);
    if (pos == 0) { out[0] = 0; if (size > 1) out[1] = 0; return 0; }
    out[pos] = 0;
    return pos - 1;
}

short GetPrivateProfileSectionA(const char *app, char *out, int size, const char *file)
{
    if (!out || size <= 1) return 0;
    Ini ini; load(file, &ini);
    char name[1024], k[1024], v[1024], line[2100];
    int pos = 0;
    int s = app ? find_section(&ini, app) : -1;
    for (int i = s + 1; s >= 0 && i < ini.count && !section_of(ini.lines[i], name, sizeof name); i++)
        if (entry_of(ini.lines[i], k, v, sizeof k)) {
            snprintf(line, sizeof line, "%s=%s", k, v);
            pos = put(out, size, pos, line);
        }
    release(&ini);
    out[pos] = 0;
    if (pos == 0 && size > 1) out[1] = 0;
    return (short)pos;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    if (!app || !file) return 0;
    Ini ini; load(file, &ini);
    char name[1024], k[1024], v[1024];
    int s = find_section(&ini, app);
    int end = ini.count, at = -1;
    if (s >= 0) {
        for (end = s + 1; end < ini.count && !section_of(ini.lines[end], name, sizeof name); end++)
            if (key && at < 0 && entry_of(ini.lines[end], k, v, sizeof k) && strcasecmp(k, key) == 0) at = end;
        while (end > s + 1 && ini.lines[end - 1][0] == 0) end--;
    }
    FILE *f = fopen(file, "wb");
    if (!f) { release(&ini); return 0; }
    for (int i = 0; i < ini.count; i++) {
        if (s >= 0 && !key && i >= s && i < end) continue;            /* no key: the section goes */
        if (i == at) {
            if (value) fprintf(f, "%s=%s\r\n", key, value);            /* no value: the key goes */
            continue;
        }
        if (i == end && s >= 0 && key && at < 0 && value) fprintf(f, "%s=%s\r\n", key, value);
        fprintf(f, "%s\r\n", ini.lines[i]);
    }
    if (s >= 0 && end == ini.count && key && at < 0 && value) fprintf(f, "%s=%s\r\n", key, value);
    if (s < 0 && key && value) fprintf(f, "[%s]\r\n%s=%s\r\n", app, key, value);
    fclose(f);
    release(&ini);
    return 1;
}
