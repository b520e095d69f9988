/* Stand-in for the kernel32 functions that obvatra calls (libkernel32.so, loaded by Mono for
 * "kernel32"): the profile functions on INI files of [section] and key=value lines, and the
 * folder scan of FindFirstFileA / FindNextFileA / FindClose. Paths take "\" as well as "/". */
#include <ctype.h>
#include <dirent.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>

/* Mono hands a Declare's ByVal String over as a buffer that it reads back afterwards, as many
 * bytes as the string had characters. So that a name in UTF-8 with multibyte characters reads
 * back, the buffer keeps only the whole characters that fit in that many bytes (the strings are
 * the callers' own copies). */
static void readable_by_mono(const char *text)
{
    unsigned char *s = (unsigned char *)text;
    size_t chars = 0, i, cut = 0, n;
    if (!s) return;
    n = strlen(text);
    for (i = 0; i < n; i++)
        if ((s[i] & 0xC0) != 0x80) chars += s[i] >= 0xF0 ? 2 : 1;
    for (i = 0; i <= n && i <= chars; i++)
        if (i == n || (s[i] & 0xC0) != 0x80) cut = i;
    memset(s + cut, 0, n - cut);
}

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\') *c = '/';
    return p;
}

static char *read_file(const char *name)
{
    char *path = unix_path(name), *text;
    FILE *f = fopen(path, "rb");
    long n;
    free(path);
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    rewind(f);
    text = malloc(n + 1);
    n = (long)fread(text, 1, n, f);
    text[n] = 0;
    fclose(f);
    return text;
}

/* The next line of text: its start and length without the line end; NULL at the end. */
static const char *next_line(const char *p, size_t *len, const char **next)
{
    const char *e;
    if (!p || !*p) return NULL;
    e = strchr(p, '\n');
    if (!e) e = p + strlen(p);
    *next = *e ? e + 1 : e;
    *len = e - p;
    if (*len && p[*len - 1] == '\r') (*len)--;
    return p;
}

static void trim(const char **s, size_t *len)
{
    while (*len && isspace((unsigned char)**s)) { (*s)++; (*len)--; }
    while (*len && isspace((unsigned char)(*s)[*len - 1])) (*len)--;
}

static int is_section(const char *s, size_t len, const char *section)
{
    trim(&s, &len);
    if (len < 2 || s[0] != '[' || s[len - 1] != ']') return 0;
    s++;
    len -= 2;
    trim(&s, &len);
    return section && strlen(section) == len && strncasecmp(s, section, len) == 0;
}

/* For a line "key=value" whose key is the one asked for, the value; NULL otherwise. */
static const char *key_value(const char *s, size_t len, const char *key, size_t *vlen)
{
    const char *eq = memchr(s, '=', len), *k = s;
    size_t klen;
    if (!eq) return NULL;
    klen = eq - s;
    trim(&k, &klen);
    if (strlen(key) != klen || strncasecmp(k, key, klen) != 0) return NULL;
    *vlen = len - (eq + 1 - s);
    eq++;
    trim(&eq, vlen);
    return eq;
}

/* Finds the key in the section: where its line starts and ends, or where the section ends. */
static const char *find_key(const char *text, const char *section, const char *key,
                            const char **line_end, const char **section_end, size_t *vlen,
                            const char **value)
{
    const char *p = text, *next, *s;
    size_t len;
    int in_section = 0;
    *section_end = NULL;
    *value = NULL;
    while ((s = next_line(p, &len, &next))) {
        const char *t = s;
        size_t tl = len;
        trim(&t, &tl);
        if (tl && t[0] == '[') {
            if (in_section) return NULL;
            in_section = is_section(s, len, section);
            if (in_section) *section_end = next;
        } else if (in_section) {
            if (tl) *section_end = next;
            if ((*value = key_value(s, len, key, vlen))) {
                *line_end = next;
                return s;
            }
        }
        p = next;
    }
    return NULL;
}

static unsigned int get_profile(const char *section, const char *key, const char *def,
                                char *buf, unsigned int size, const char *file)
{
    char *text = read_file(file);
    const char *line_end, *section_end, *value = NULL;
    size_t vlen = 0;
    if (!text || find_key(text, section, key, &line_end, &section_end, &vlen, &value) == NULL) {
        value = def ? def : "";
        vlen = strlen(value);
    }
    if (size == 0) { free(text); return 0; }
    if (vlen > size - 1) {
        vlen = size - 1;
        while (vlen && ((unsigned char)value[vlen] & 0xC0) == 0x80) vlen--;
    }
    memcpy(buf, value, vlen);
    buf[vlen] = 0;
    free(text);
    return (unsigned int)vlen;
}

static int write_profile(const char *section, const char *key, const char *value,
                         const char *file)
{
    char *text = read_file(file), *path = unix_path(file);
    const char *line_end, *section_end, *found, *v;
    size_t vlen, n;
    FILE *f;
    if (!text) text = calloc(1, 1);
    n = strlen(text);
    found = find_key(text, section, key, &line_end, &section_end, &vlen, &v);
    f = fopen(path, "wb");
    free(path);
    if (!f) { free(text); return 0; }
    if (found) {
        fwrite(text, 1, found - text, f);
        fprintf(f, "%s=%s\n%s", key, value, line_end);
    } else if (section_end) {
        fwrite(text, 1, section_end - text, f);
        if (section_end > text && section_end[-1] != '\n') fputc('\n', f);
        fprintf(f, "%s=%s\n%s", key, value, section_end);
    } else {
        fwrite(text, 1, n, f);
        if (n && text[n - 1] != '\n') fputc('\n', f);
        fprintf(f, "[%s]\n%s=%s\n", section, key, value);
    }
    free(text);
    return fclose(f) == 0;
}

unsigned int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                      char *buf, unsigned int size, const char *file)
{
    unsigned int n = get_profile(section, key, def, buf, size, file);
    readable_by_mono(section);
    readable_by_mono(key);
    readable_by_mono(def);
    readable_by_mono(file);
    return n;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    int ok = write_profile(section, key, value, file);
    readable_by_mono(section);
    readable_by_mono(key);
    readable_by_mono(value);
    readable_by_mono(file);
    return ok;
}

#pragma pack(push, 4)
typedef struct { int low, high; } FILETIME;
typedef struct {
    int dwFileAttributes;
    FILETIME ftCreationTime, ftLastAccessTime, ftLastWriteTime;
    int nFileSizeHigh, nFileSizeLow, dwReserved0, dwReserved1;
    char cFileName[260];
    char cAlternateFileName[14];
} WIN32_FIND_DATAA;
#pragma pack(pop)

#define FILE_ATTRIBUTE_DIRECTORY 0x10
#define FILE_ATTRIBUTE_ARCHIVE 0x20
#define MAX_FINDS 256

typedef struct {
    char *dir;
    char **names;
    int count, next;
} Find;

static Find finds[MAX_FINDS];

/* Windows matching: * and ? without regard to case, and "*.*" for every name. */
static int match(const char *mask, const char *name)
{
    if (strcmp(mask, "*.*") == 0) return 1;
    for (; *mask; mask++, name++) {
        if (*mask == '*') {
            for (; ; name++) {
                if (match(mask + 1, name)) return 1;
                if (!*name) return 0;
            }
        }
        if (!*name || (*mask != '?' && tolower((unsigned char)*mask) != tolower((unsigned char)*name)))
            return 0;
    }
    return *name == 0;
}

static int by_name(const void *a, const void *b)
{
    const char *x = *(char *const *)a, *y = *(char *const *)b;
    int dots = (strcmp(y, ".") == 0) * 2 + (strcmp(y, "..") == 0) - (strcmp(x, ".") == 0) * 2 - (strcmp(x, "..") == 0);
    return dots ? dots : strcasecmp(x, y);
}

static int fill(Find *find, WIN32_FIND_DATAA *data)
{
    struct stat st;
    char *path;
    const char *name;
    if (find->next >= find->count) return 0;
    name = find->names[find->next++];
    memset(data, 0, sizeof *data);
    snprintf(data->cFileName, sizeof data->cFileName, "%s", name);
    path = malloc(strlen(find->dir) + strlen(name) + 2);
    sprintf(path, "%s/%s", find->dir, name);
    if (stat(path, &st) == 0) {
        data->dwFileAttributes = S_ISDIR(st.st_mode) ? FILE_ATTRIBUTE_DIRECTORY : FILE_ATTRIBUTE_ARCHIVE;
        data->nFileSizeHigh = (int)((unsigned long long)st.st_size >> 32);
        data->nFileSizeLow = (int)(st.st_size & 0xFFFFFFFFu);
    }
    free(path);
    return 1;
}

int FindClose(int handle)
{
    Find *find;
    int i;
    if (handle < 1 || handle > MAX_FINDS || !finds[handle - 1].dir) return 0;
    find = &finds[handle - 1];
    for (i = 0; i < find->count; i++) free(find->names[i]);
    free(find->names);
    free(find->dir);
    memset(find, 0, sizeof *find);
    return 1;
}

static int find_first(const char *pattern, WIN32_FIND_DATAA *data)
{
    char *path = unix_path(pattern), *slash = strrchr(path, '/');
    const char *mask = slash ? slash + 1 : path;
    struct dirent *e;
    DIR *d;
    int h;
    for (h = 0; h < MAX_FINDS && finds[h].dir; h++) ;
    if (h == MAX_FINDS) { free(path); return -1; }
    if (slash) *slash = 0;
    finds[h].dir = strdup(slash ? (slash == path ? "/" : path) : ".");
    d = opendir(finds[h].dir);
    if (d) {
        while ((e = readdir(d))) {
            if (!match(mask, e->d_name)) continue;
            finds[h].names = realloc(finds[h].names, sizeof(char *) * (finds[h].count + 1));
            finds[h].names[finds[h].count++] = strdup(e->d_name);
        }
        closedir(d);
        qsort(finds[h].names, finds[h].count, sizeof(char *), by_name);
    }
    free(path);
    if (!fill(&finds[h], data)) {
        FindClose(h + 1);
        return -1;
    }
    return h + 1;
}

int FindFirstFileA(const char *pattern, WIN32_FIND_DATAA *data)
{
    int handle = find_first(pattern, data);
    readable_by_mono(pattern);
    return handle;
}

int FindNextFileA(int handle, WIN32_FIND_DATAA *data)
{
    if (handle < 1 || handle > MAX_FINDS || !finds[handle - 1].dir) return 0;
    return fill(&finds[handle - 1], data);
}
