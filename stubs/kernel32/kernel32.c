/*
 * Stand-in for the two profile (INI file) calls of Windows' kernel32.dll that ModMain declares:
 * GetPrivateProfileString and WritePrivateProfileString. Built into libkernel32.so beside
 * QualaRen.exe when the build is not on Windows; QualaRen.exe.config maps kernel32.dll to it.
 * Strings arrive as UTF-8; file names arrive with backslashes, which are turned into slashes.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

typedef struct { char **lines; int count; } Profile;

static char *unix_path(const char *name)
{
    char *path = strdup(name ? name : "");
    for (char *p = path; *p; p++)
        if (*p == '\\') *p = '/';
    return path;
}

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s)) s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) end--;
    *end = '\0';
    return s;
}

/* Reads the file into lines without their line ends; a missing file gives no lines. */
static int load(const char *name, Profile *pr)
{
    char *path = unix_path(name), buf[4096];
    FILE *f = fopen(path, "rb");
    free(path);
    pr->lines = NULL;
    pr->count = 0;
    if (!f) return 0;
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = '\0';
        pr->lines = realloc(pr->lines, (pr->count + 1) * sizeof(char *));
        pr->lines[pr->count++] = strdup(buf);
    }
    fclose(f);
    return 1;
}

static void release(Profile *pr)
{
    for (int i = 0; i < pr->count; i++) free(pr->lines[i]);
    free(pr->lines);
}

/* 1 when the line is the header of the named section; with section NULL, when it is any header. */
static int is_section(const char *line, const char *section)
{
    char copy[4096], *s, *close;
    snprintf(copy, sizeof copy, "%s", line);
    s = trim(copy);
    if (*s != '[' || !(close = strchr(s, ']'))) return 0;
    *close = '\0';
    return section == NULL || strcasecmp(trim(s + 1), section) == 0;
}

/* Index of the key's line inside the section that starts after line 'from', or -1. */
static int find_key(const Profile *pr, int from, const char *key, char **value)
{
    char copy[4096], *eq;
    for (int i = from + 1; i < pr->count && !is_section(pr->lines[i], NULL); i++) {
        snprintf(copy, sizeof copy, "%s", pr->lines[i]);
        if (!(eq = strchr(copy, '='))) continue;
        *eq = '\0';
        if (strcasecmp(trim(copy), key) == 0) {
            if (value) *value = strdup(trim(eq + 1));
            return i;
        }
    }
    return -1;
}

static int find_section(const Profile *pr, const char *section)
{
    for (int i = 0; i < pr->count; i++)
        if (is_section(pr->lines[i], section)) return i;
    return -1;
}

/* UTF-16 units that a UTF-8 text counts, as the caller's String sees them. */
static int utf16_length(const char *s)
{
    int n = 0;
    for (; *s; s++) {
        unsigned char c = (unsigned char)*s;
        if ((c & 0xC0) != 0x80) n += (c >= 0xF0) ? 2 : 1;
    }
    return n;
}

int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *ret, int size, const char *file)
{
    Profile pr;
    char *value = NULL;
    const char *text = def ? def : "";
    size_t len;
    int at;
    if (!ret || size <= 0) return 0;
    load(file, &pr);
    at = (section && key) ? find_section(&pr, section) : -1;
    if (at >= 0 && find_key(&pr, at, key, &value) >= 0) text = value;
    len = strlen(text);
    if (len > (size_t)size - 1) {
        len = size - 1;
        while (len > 0 && ((unsigned char)text[len] & 0xC0) == 0x80) len--;
    }
    memcpy(ret, text, len);
    ret[len] = '\0';
    free(value);
    release(&pr);
    return utf16_length(ret);
}

int WritePrivateProfileString(const char *section, const char *key, const char *value,
                              const char *file)
{
    Profile pr;
    char *path, line[4096];
    FILE *f;
    int at, k, insert = -1;
    if (!section || !key) return 0;
    load(file, &pr);
    snprintf(line, sizeof line, "%s=%s", key, value ? value : "");
    at = find_section(&pr, section);
    if (at >= 0 && (k = find_key(&pr, at, key, NULL)) >= 0) {
        free(pr.lines[k]);
        pr.lines[k] = strdup(line);
    } else if (at >= 0) {
        /* After the section's last line that is not blank. */
        insert = at;
        for (int i = at + 1; i < pr.count && !is_section(pr.lines[i], NULL); i++) {
            char copy[4096];
            snprintf(copy, sizeof copy, "%s", pr.lines[i]);
            if (*trim(copy)) insert = i;
        }
    }
    path = unix_path(file);
    f = fopen(path, "wb");
    free(path);
    if (!f) {
        release(&pr);
        return 0;
    }
    for (int i = 0; i < pr.count; i++) {
        fprintf(f, "%s\r\n", pr.lines[i]);
        if (i == insert) fprintf(f, "%s\r\n", line);
    }
    if (at < 0) fprintf(f, "[%s]\r\n%s\r\n", section, line);
    release(&pr);
    return fclose(f) == 0;
}
