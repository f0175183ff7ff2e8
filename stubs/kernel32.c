/* Stand-in for the Windows kernel32 entries that the program declares (LoadLibraryA,
   GetProcAddress, FreeLibrary, GetPrivateProfileStringA, Sleep), built as libkernel32.so
   into the program's folder so that Mono binds the Declare statements to it. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <string.h>
#include <ctype.h>
#include <unistd.h>

/* Loads a library of that file name from the folder this library lies in: the program's. */
void *LoadLibraryA(const char *name)
{
    Dl_info info;
    char path[4096];
    const char *slash;
    if (!name || !dladdr((void *)LoadLibraryA, &info) || !info.dli_fname) return NULL;
    slash = strrchr(info.dli_fname, '/');
    if (slash) snprintf(path, sizeof path, "%.*s/%s", (int)(slash - info.dli_fname), info.dli_fname, name);
    else snprintf(path, sizeof path, "./%s", name);
    return dlopen(path, RTLD_NOW);
}

void *GetProcAddress(void *module, const char *name)
{
    return module ? dlsym(module, name) : NULL;
}

int FreeLibrary(void *module)
{
    return module ? dlclose(module) == 0 : 0;
}

void Sleep(unsigned int ms)
{
    usleep(ms * 1000u);
}

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Reads key from [section] of an INI file; the default where the file, section or key is
   missing. Backslashes in the file name are folder separators. Returns the length copied. */
unsigned int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                      char *out, unsigned int size, const char *file)
{
    char path[4096], line[1024], *p, *eq;
    const char *value = def ? def : "";
    int in_section = 0;
    FILE *f;
    size_t n;
    if (!out || size == 0) return 0;
    snprintf(path, sizeof path, "%s", file ? file : "");
    for (p = path; *p; p++) if (*p == '\\') *p = '/';
    f = fopen(path, "r");
    if (f) {
        while (fgets(line, sizeof line, f)) {
            p = trim(line);
            if (*p == '[') {
                eq = strchr(p, ']');
                if (eq) *eq = 0;
                in_section = strcasecmp(trim(p + 1), section) == 0;
            } else if (in_section && (eq = strchr(p, '='))) {
                *eq = 0;
                if (strcasecmp(trim(p), key) == 0) {
                    snprintf(line, sizeof line, "%s", trim(eq + 1));
                    value = line;
                    break;
                }
            }
        }
        fclose(f);
    }
    n = strlen(value);
    if (n > size - 1) n = size - 1;
    memmove(out, value, n);
    out[n] = 0;
    return (unsigned int)n;
}
