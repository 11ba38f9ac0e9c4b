/*
 * Stand-in for the one function of Windows' kernel32 that CamGuard Records calls,
 * GetPrivateProfileString, built into libkernel32.so, where Mono's DllImport("kernel32") finds it.
 * Section and key match without regard to case; the value (or, where the file, section or key is
 * missing, the default) is copied into the buffer, cut to size-1 characters and NUL-terminated, and
 * the count copied is returned. A path with a drive letter maps into the folder named by the
 * environment variable DRIVE_C: C:\ProgramData\x.ini becomes $DRIVE_C/ProgramData/x.ini.
 */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *trim(char *s)
{
    char *end;

    while (isspace((unsigned char)*s))
        s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1]))
        *--end = '\0';
    return s;
}

static unsigned copy(char *buffer, unsigned size, const char *value)
{
    unsigned n = strlen(value);

    if (size == 0)
        return 0;
    if (n > size - 1)
        n = size - 1;
    memcpy(buffer, value, n);
    buffer[n] = '\0';
    return n;
}

unsigned GetPrivateProfileString(const char *section, const char *key, const char *fallback,
                                 char *buffer, unsigned size, const char *file)
{
    char path[4096], line[4096], *p, *s, *eq;
    const char *drive = getenv("DRIVE_C");
    int in_section = 0;
    FILE *f;

    if (file[0] && file[1] == ':')
        snprintf(path, sizeof path, "%s%s", drive ? drive : "", file + 2);
    else
        snprintf(path, sizeof path, "%s", file);
    for (p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    f = fopen(path, "r");
    while (f && fgets(line, sizeof line, f)) {
        s = trim(line);
        if (*s == '[') {
            if ((p = strchr(s, ']')) != NULL)
                *p = '\0';
            in_section = strcasecmp(trim(s + 1), section) == 0;
        } else if (in_section && (eq = strchr(s, '=')) != NULL) {
            *eq = '\0';
            if (strcasecmp(trim(s), key) == 0) {
                fclose(f);
                return copy(buffer, size, trim(eq + 1));
            }
        }
    }
    if (f)
        fclose(f);
    return copy(buffer, size, fallback ? fallback : "");
}
