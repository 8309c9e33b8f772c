/* Stand-in for the two profile (INI file) functions of Windows' kernel32.dll that
   C_ShortINI.vb declares: GetPrivateProfileStringA and WritePrivateProfileStringA.
   Built as libkernel32.so beside Sums.exe, where Mono finds it for Lib "kernel32".
   Files are plain text: [section] lines, each followed by its key=value lines.
   Section and key names match without regard to case or surrounding blanks;
   backslashes in file names are read as slashes. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

typedef struct { char **line; int count; } Lines;

static char *unix_path(const char *name)
{
    char *path = strdup(name ? name : ""), *c;
    for (c = path; *c; c++)
        if (*c == '\\') *c = '/';
    return path;
}

static char *trim(char *s)
{
    char *end = s + strlen(s);
    while (*s == ' ' || *s == '\t') s++;
    while (end > s && isspace((unsigned char)end[-1])) *--end = '\0';
    return s;
}

static void add_line(Lines *l, char *text, int at)
{
    l->line = realloc(l->line, (l->count + 1) * sizeof(char *));
    memmove(l->line + at + 1, l->line + at, (l->count - at) * sizeof(char *));
    l->line[at] = text;
    l->count++;
}

static void drop_line(Lines *l, int at)
{
    free(l->line[at]);
    memmove(l->line + at, l->line + at + 1, (l->count - at - 1) * sizeof(char *));
    l->count--;
}

static Lines read_file(const char *file)
{
    Lines l = { NULL, 0 };
    char *path = unix_path(file), *buf = NULL;
    size_t size = 0;
    FILE *f = fopen(path, "r");
    free(path);
    if (!f) return l;
    while (getline(&buf, &size, f) >= 0) {
        buf[strcspn(buf, "\r\n")] = '\0';
        add_line(&l, strdup(buf), l.count);
    }
    free(buf);
    fclose(f);
    return l;
}

static int write_file(const char *file, Lines *l)
{
    char *path = unix_path(file);
    FILE *f = fopen(path, "w");
    int i;
    free(path);
    if (!f) return 0;
    for (i = 0; i < l->count; i++)
        fprintf(f, "%s\r\n", l->line[i]);
    return fclose(f) == 0;
}

static void free_lines(Lines *l)
{
    while (l->count) drop_line(l, l->count - 1);
    free(l->line);
}

/* The section's header line, or -1. */
static int find_section(Lines *l, const char *section)
{
    int i;
    for (i = 0; i < l->count; i++) {
        char *s = trim(l->line[i]);
        size_t n = strlen(s);
        if (n >= 2 && s[0] == '[' && s[n - 1] == ']' &&
            strlen(section) == n - 2 && strncasecmp(s + 1, section, n - 2) == 0)
            return i;
    }
    return -1;
}

/* The line after the section's last line. */
static int section_end(Lines *l, int header)
{
    int i = header + 1;
    while (i < l->count && trim(l->line[i])[0] != '[') i++;
    return i;
}

/* The key's line inside the section, or -1. */
static int find_key(Lines *l, int header, const char *key)
{
    int i, end = section_end(l, header);
    size_t length;
    while (*key == ' ' || *key == '\t') key++;
    length = strlen(key);
    while (length && (key[length - 1] == ' ' || key[length - 1] == '\t')) length--;
    for (i = header + 1; i < end; i++) {
        const char *name = l->line[i], *eq = strchr(name, '=');
        if (!eq) continue;
        while (*name == ' ' || *name == '\t') name++;
        while (eq > name && (eq[-1] == ' ' || eq[-1] == '\t')) eq--;
        if ((size_t)(eq - name) == length && strncasecmp(name, key, length) == 0)
            return i;
    }
    return -1;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *deflt,
                             char *buffer, int size, const char *file)
{
    Lines l = read_file(file);
    int header, at, n = 0, chars = 0;
    const char *value = deflt ? deflt : "";
    if (section && key && (header = find_section(&l, section)) >= 0 &&
        (at = find_key(&l, header, key)) >= 0)
        value = trim(strchr(l.line[at], '=') + 1);
    if (size > 0) {
        /* Copies whole UTF-8 characters up to size - 1 bytes, and counts characters. */
        while (value[n] && n < size - 1) n++;
        while (n > 0 && value[n] && ((unsigned char)value[n] & 0xC0) == 0x80) n--;
        memcpy(buffer, value, n);
        buffer[n] = '\0';
        for (at = 0; at < n; at++)
            if (((unsigned char)value[at] & 0xC0) != 0x80) chars++;
    }
    free_lines(&l);
    return chars;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    Lines l = read_file(file);
    int header, at, ok;
    char *text;
    if (!section) { free_lines(&l); return 0; }
    header = find_section(&l, section);
    if (!key) {
        if (header >= 0) {
            int end = section_end(&l, header);
            while (end-- > header) drop_line(&l, header);
        }
    } else if (!value) {
        if (header >= 0 && (at = find_key(&l, header, key)) >= 0) drop_line(&l, at);
    } else {
        if (header < 0) {
            text = malloc(strlen(section) + 3);
            sprintf(text, "[%s]", section);
            header = l.count;
            add_line(&l, text, header);
        }
        text = malloc(strlen(key) + strlen(value) + 2);
        sprintf(text, "%s=%s", key, value);
        if ((at = find_key(&l, header, key)) >= 0) {
            free(l.line[at]);
            l.line[at] = text;
        } else {
            add_line(&l, text, section_end(&l, header));
        }
    }
    ok = write_file(file, &l);
    free_lines(&l);
    return ok;
}
