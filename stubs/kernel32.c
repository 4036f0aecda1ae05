/* Stand-in for Windows' kernel32.dll under Mono: only the two INI functions that Module1 declares,
 * GetPrivateProfileStringA and WritePrivateProfileStringA. The build compiles it into
 * libkernel32.so beside the program. Paths come with backslashes, as the program builds them for
 * Windows; section and key names are compared without case, values are trimmed. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

static char *trim(char *s)
{
    char *end = s + strlen(s);
    while (isspace((unsigned char)*s))
        s++;
    while (end > s && isspace((unsigned char)end[-1]))
        end--;
    *end = '\0';
    return s;
}

/* Reads the whole file; returns NULL when it cannot be read. */
static char *read_file(const char *path, long *length)
{
    FILE *f = fopen(path, "rb");
    char *text;
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    *length = ftell(f);
    fseek(f, 0, SEEK_SET);
    text = malloc(*length + 1);
    *length = (long)fread(text, 1, *length, f);
    text[*length] = '\0';
    fclose(f);
    return text;
}

/* Where the key's line starts and ends in text, or where the section ends (insert_at) when the
 * key is absent. Returns 0 when the section is absent, 1 when it is there without the key and 2
 * when the key is there. A "[name]" line opens a section, a "name=value" line holds a key. */
static int find_key(const char *text, const char *section, const char *key,
                    long *line_start, long *line_end, long *insert_at)
{
    int in_section = 0, found_section = 0;
    const char *line = text;
    while (*line) {
        const char *next = strchr(line, '\n');
        long length = next ? next - line : (long)strlen(line);
        char *copy = strndup(line, length), *name = trim(copy), *eq;
        int blank = name[0] == '\0';
        if (name[0] == '[') {
            char *close = strchr(name, ']');
            if (close)
                *close = '\0';
            in_section = strcasecmp(trim(name + 1), section) == 0;
            found_section |= in_section;
        } else if (in_section && name[0] != ';' && (eq = strchr(name, '='))) {
            *eq = '\0';
            if (strcasecmp(trim(name), key) == 0) {
                *line_start = line - text;
                *line_end = line - text + length + (next ? 1 : 0);
                free(copy);
                return 2;
            }
        }
        free(copy);
        line += length + (next ? 1 : 0);
        if (in_section && !blank)
            *insert_at = line - text;
    }
    return found_section;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buffer, int size, const char *file)
{
    char *path = unix_path(file), *text, *value = NULL;
    const char *result = def ? def : "";
    long length, start, end, insert_at = 0;
    int count;
    text = read_file(path, &length);
    if (text && find_key(text, section, key, &start, &end, &insert_at) == 2) {
        value = strndup(text + start, end - start);
        result = trim(strchr(value, '=') + 1);
    }
    count = (int)strlen(result);
    if (count > size - 1)
        count = size - 1;
    memcpy(buffer, result, count);
    buffer[count] = '\0';
    free(value);
    free(text);
    free(path);
    return count;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    char *path = unix_path(file), *text;
    long length = 0, start, end, insert_at = 0;
    int state;
    FILE *f;
    text = read_file(path, &length);
    if (!text)
        text = strdup("");
    state = find_key(text, section, key, &start, &end, &insert_at);
    f = fopen(path, "wb");
    if (!f) {
        free(text);
        free(path);
        return 0;
    }
    if (state == 2) {
        fwrite(text, 1, start, f);
        fprintf(f, "%s=%s\r\n", key, value);
        fputs(text + end, f);
    } else if (state == 1) {
        fwrite(text, 1, insert_at, f);
        if (insert_at > 0 && text[insert_at - 1] != '\n')
            fputs("\r\n", f);
        fprintf(f, "%s=%s\r\n", key, value);
        fputs(text + insert_at, f);
    } else {
        fputs(text, f);
        if (length > 0 && text[length - 1] != '\n')
            fputs("\r\n", f);
        fprintf(f, "[%s]\r\n%s=%s\r\n", section, key, value);
    }
    fclose(f);
    free(text);
    free(path);
    return 1;
}
