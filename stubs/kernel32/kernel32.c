/* Stand-in for Windows' kernel32 INI calls (GetPrivateProfileStringA, WritePrivateProfileStringA),
   built as libkernel32.so, which Mono loads for `Lib "kernel32"`. Sections and keys match without
   case and with surrounding spaces trimmed, as on Windows; backslashes in the path are read as
   slashes. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++) if (*c == '\\') *c = '/';
    return p;
}

/* Mono hands every string of a VB Declare back to the caller, decoding as many bytes as the
   string had characters: a multi-byte character there would be cut. The input strings are local
   copies on the VB side, so they are left as ASCII once used. */
static void ascii_only(const char *s)
{
    char *p;
    for (p = (char *)s; p && *p; p++) if ((unsigned char)*p >= 0x80) *p = '?';
}

/* Reads the whole file as lines; returns the count (0 when there is no file). */
static int read_lines(const char *path, char ***lines)
{
    char buf[4096];
    int n = 0;
    FILE *f = fopen(path, "r");
    *lines = NULL;
    if (!f) return 0;
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        *lines = realloc(*lines, (n + 1) * sizeof(char *));
        (*lines)[n++] = strdup(buf);
    }
    fclose(f);
    return n;
}

/* Section name of a "[name]" line, or NULL. Trims the copy in place. */
static char *section_of(char *copy)
{
    char *s = trim(copy), *e;
    if (*s != '[' || !(e = strchr(s, ']'))) return NULL;
    *e = 0;
    return trim(s + 1);
}

/* Key of a "key=value" line in copy, its value in *value; NULL when the line holds none. */
static char *key_of(char *copy, char **value)
{
    char *eq = strchr(copy, '=');
    if (!eq || *trim(copy) == ';') return NULL;
    *eq = 0;
    *value = trim(eq + 1);
    return trim(copy);
}

/* Index of the section's line and, in *key_line, of the key's line (-1 when absent). */
static int find(char **lines, int n, const char *app, const char *key, int *key_line, int *last)
{
    char want_app[256], want_key[256];
    int i, sec = -1;
    snprintf(want_app, sizeof want_app, "%s", app);
    snprintf(want_key, sizeof want_key, "%s", key ? key : "");
    *key_line = -1;
    for (i = 0; i < n; i++) {
        char *copy = strdup(lines[i]), *name = section_of(copy), *value;
        if (name) {
            if (sec >= 0) { free(copy); break; }
            if (!strcasecmp(name, trim(want_app))) sec = i;
        } else if (sec >= 0) {
            char *k = key_of(copy, &value);
            if (*trim(lines[i])) *last = i;
            if (k && *key_line < 0 && !strcasecmp(k, trim(want_key))) *key_line = i;
        }
        free(copy);
    }
    return sec;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                             char *out, int size, const char *file)
{
    char **lines, *path = unix_path(file), *value = NULL, *copy = NULL;
    int n = read_lines(path, &lines), key_line, last = -1, len, i;
    const char *result = def ? def : "";
    if (find(lines, n, app, key, &key_line, &last) >= 0 && key_line >= 0) {
        copy = strdup(lines[key_line]);
        key_of(copy, &value);
        result = value;
    }
    len = (int)strlen(result);
    if (len > size - 1) len = size - 1;
    /* The rest of the buffer is blanked: the string that Mono hands back is read to its old
       length, and a cut UTF-8 character left there would not decode. */
    if (size > 0) { memcpy(out, result, len); out[len] = 0; memset(out + len + 1, ' ', size - len - 1); }
    for (i = 0; i < n; i++) free(lines[i]);
    free(lines); free(copy); free(path);
    ascii_only(app); ascii_only(key); ascii_only(def); ascii_only(file);
    return len;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char **lines, *path = unix_path(file), line[4096];
    int n = read_lines(path, &lines), key_line, last = -1, sec, i;
    FILE *f;
    char tkey[256];
    snprintf(tkey, sizeof tkey, "%s", key);
    snprintf(line, sizeof line, "%s=%s", trim(tkey), value ? value : "");
    sec = find(lines, n, app, key, &key_line, &last);
    if (!(f = fopen(path, "w"))) { free(path); return 0; }
    for (i = 0; i < n; i++) {
        fprintf(f, "%s\n", i == key_line ? line : lines[i]);
        if (sec >= 0 && key_line < 0 && i == (last >= 0 ? last : sec)) fprintf(f, "%s\n", line);
        free(lines[i]);
    }
    if (sec < 0) fprintf(f, "[%s]\n%s\n", app, line);
    fclose(f);
    free(lines); free(path);
    ascii_only(app); ascii_only(key); ascii_only(value); ascii_only(file);
    return 1;
}
