/* Stand-in for the two kernel32 calls 管理系统 makes (模块1.GetINI / WriteINI): GetPrivateProfileStringA and
 * WritePrivateProfileStringA, reading and writing INI files. '\' in a file name is taken as '/'.
 * Built as libkernel32.so and placed beside the program, where Mono finds it for Lib "kernel32". */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <ctype.h>

static void unix_path(const char *in, char *out, size_t size)
{
    size_t i;
    for (i = 0; in[i] && i + 1 < size; i++)
        out[i] = in[i] == '\\' ? '/' : in[i];
    out[i] = 0;
}

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s)) s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) *--end = 0;
    return s;
}

/* Returns the whole file as a string (empty when it does not exist); the caller frees it. */
static char *read_all(const char *path)
{
    FILE *f = fopen(path, "rb");
    long n = 0;
    char *text;
    if (f) { fseek(f, 0, SEEK_END); n = ftell(f); fseek(f, 0, SEEK_SET); }
    text = calloc(n + 1, 1);
    if (f) { n = (long)fread(text, 1, n, f); text[n] = 0; fclose(f); }
    return text;
}

/* Is this line "[section]"? */
static int is_section(char *line, const char *section)
{
    char *s = trim(line), *close;
    if (*s != '[' || !(close = strchr(s, ']'))) return 0;
    *close = 0;
    return strcasecmp(trim(s + 1), section) == 0;
}

/* Mono hands a VB "ByVal String" back after the call by reading as many bytes as the string has
 * characters, which would cut a multi-byte UTF-8 character (an error): such an argument is blanked. */
static void blank_multibyte(const char *s)
{
    size_t i, n = s ? strlen(s) : 0;
    for (i = 0; i < n; i++)
        if ((unsigned char)s[i] >= 0x80) { memset((char *)s, ' ', n); return; }
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *ret, int size, const char *file)
{
    char path[4096], *text, *line, *save = NULL;
    const char *value = def ? def : "";
    int in_section = 0, n;
    unix_path(file, path, sizeof path);
    text = read_all(path);
    for (line = strtok_r(text, "\r\n", &save); line; line = strtok_r(NULL, "\r\n", &save)) {
        char *eq, *s = trim(line);
        if (*s == '[') { in_section = is_section(s, app); continue; }
        if (!in_section || !(eq = strchr(s, '='))) continue;
        *eq = 0;
        if (strcasecmp(trim(s), key) == 0) { value = trim(eq + 1); break; }
    }
    n = (int)strlen(value);
    if (n > size - 1) n = size - 1;
    if (size > 0) { memcpy(ret, value, n); ret[n] = 0; }
    free(text);
    blank_multibyte(app); blank_multibyte(key); blank_multibyte(def); blank_multibyte(file);
    return n;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char path[4096], *text, *line, *next;
    FILE *f;
    int in_section = 0, written = 0;
    unix_path(file, path, sizeof path);
    text = read_all(path);
    if (!(f = fopen(path, "wb"))) {
        free(text);
        blank_multibyte(app); blank_multibyte(key); blank_multibyte(value); blank_multibyte(file);
        return 0;
    }
    for (line = text; *line; line = next) {
        char copy[4096], *eq, *s;
        size_t len = strcspn(line, "\n");
        next = line + len + (line[len] == '\n');
        snprintf(copy, sizeof copy, "%.*s", (int)len, line);
        s = trim(copy);
        if (*s == '[') {
            if (in_section && !written) { fprintf(f, "%s=%s\r\n", key, value); written = 1; }
            in_section = is_section(s, app);
        } else if (in_section && !written && (eq = strchr(s, '='))) {
            *eq = 0;
            if (strcasecmp(trim(s), key) == 0) { fprintf(f, "%s=%s\r\n", key, value); written = 1; continue; }
        }
        fwrite(line, 1, next - line, f);
    }
    if (!written) {
        if (*text && text[strlen(text) - 1] != '\n') fputs("\r\n", f);
        if (!in_section) fprintf(f, "[%s]\r\n", app);
        fprintf(f, "%s=%s\r\n", key, value);
    }
    fclose(f);
    free(text);
    blank_multibyte(app); blank_multibyte(key); blank_multibyte(value); blank_multibyte(file);
    return 1;
}
