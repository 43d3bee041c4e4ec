/*
 * Stand-in for FKAttend.dll, the G6 terminals' library whose FK_ functions FKAttend.vb declares.
 * Only the exports the program calls are here: FK_ConnectNet, FK_EnableDevice, FK_PowerOffDevice
 * and FK_SetPassTimeWithString. A terminal is the text file of the Riss.Devices stand-in
 * ("<address>_<number>.txt" in $TERMINAL_FOLDER if set, else in "terminals" beside this library);
 * FK_ConnectNet fails (returns 0) when that file does not exist, else it returns the handle index
 * (1, 2, ... one a terminal) the other functions take. What a terminal is sent is kept in its file:
 *   passtime<TAB>id=<n><TAB>times=<the string sent>   one line a pass time id, replaced when sent again
 *   power=off                                         after FK_PowerOffDevice
 * The other functions return 1 on success, 0 for an unknown handle.
 * Built by fk.targets: cc -shared -fPIC fkattend.c -o libfkattend.so; Mono finds it through the
 * dllmap in PremiumTime.exe.config.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include "../terminal_folder.h"

#define MAX_HANDLE 64
#define MAX_LINES 4096
#define LINE_LEN 8192

static char paths[MAX_HANDLE + 1][4096];   /* the file of each handle index */

static int valid(int handle) { return handle >= 1 && handle <= MAX_HANDLE && paths[handle][0]; }

/* Replaces the first line of the terminal's file that starts with prefix by line, or appends it. */
static int put_line(int handle, const char *prefix, const char *line)
{
    static char *lines[MAX_LINES];
    char buf[LINE_LEN];
    int n = 0, i, done = 0;
    FILE *f = fopen(paths[handle], "r");
    if (!f)
        return 0;
    while (n < MAX_LINES - 1 && fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        lines[n++] = strdup(strncmp(buf, prefix, strlen(prefix)) == 0 && !done++ ? line : buf);
    }
    fclose(f);
    if (!done)
        lines[n++] = strdup(line);
    f = fopen(paths[handle], "w");
    for (i = 0; i < n; i++) {
        if (f)
            fprintf(f, "%s\n", lines[i]);
        free(lines[i]);
    }
    return f && fclose(f) == 0;
}

int FK_ConnectNet(int machine, const char *ip, int port, int timeout, int protocol, int password, int license)
{
    char dir[4096], path[4096];
    int h, free_h = 0;
    FILE *f;
    if (!ip)
        return 0;
    folder(dir, sizeof dir);
    snprintf(path, sizeof path, "%s/%s_%d.txt", dir, ip, machine);
    if (!(f = fopen(path, "r")))
        return 0;
    fclose(f);
    for (h = 1; h <= MAX_HANDLE; h++) {
        if (strcmp(paths[h], path) == 0)
            return h;
        if (!paths[h][0] && !free_h)
            free_h = h;
    }
    if (free_h)
        strcpy(paths[free_h], path);
    return free_h;
}

int FK_EnableDevice(int handle, int flag)
{
    return valid(handle) ? 1 : 0;
}

int FK_PowerOffDevice(int handle)
{
    return valid(handle) ? put_line(handle, "power=", "power=off") : 0;
}

int FK_SetPassTimeWithString(int handle, int id, const char *times)
{
    char prefix[64], line[LINE_LEN];
    if (!valid(handle) || !times || strlen(times) > LINE_LEN - 64)
        return 0;
    snprintf(prefix, sizeof prefix, "passtime\tid=%d\t", id);
    snprintf(line, sizeof line, "%s" "times=%s", prefix, times);
    return put_line(handle, prefix, line);
}
