/*
 * The folder of the terminal files that the C stand-ins share with stubs/Riss.Devices:
 * $TERMINAL_FOLDER if set, else "terminals" beside the library that includes this.
 */
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static void folder(char *out, size_t size)
{
    const char *env = getenv("TERMINAL_FOLDER");
    Dl_info info;
    char *slash;
    if (env && *env) {
        snprintf(out, size, "%s", env);
        return;
    }
    if (dladdr((void *)folder, &info) && info.dli_fname && strlen(info.dli_fname) < size - 16) {
        strcpy(out, info.dli_fname);
        slash = strrchr(out, '/');
        strcpy(slash ? slash + 1 : out, "terminals");
        return;
    }
    snprintf(out, size, "terminals");
}
