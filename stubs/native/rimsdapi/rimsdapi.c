/*
 * Stand-in for Data\RIMSDAPI.dll, the G8 terminals' library that callGseries8.vb declares.
 * Only the exports the program's jobs call are here: OpenCommPort, SetDeviceTime (set the clock
 * to the PC's time), ReadAllUserID/GetAllUserID (list the users) and ModifyPrivilege.
 * A terminal is the same text file the Riss.Devices stand-in uses (format: see
 * stubs/Riss.Devices/Riss.Devices.cs): "<address>_<number>.txt" in $TERMINAL_FOLDER if set, else
 * in "terminals" beside this library. OpenCommPort fails when that file does not exist.
 * Built by rimsdapi.targets: cc -shared -fPIC rimsdapi.c -o librimsdapi.so; Mono finds it through
 * the dllmap in PremiumTime.exe.config.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include "../terminal_folder.h"
#include <time.h>

#define MAX_MACHINE 256
#define MAX_LINES 4096
#define LINE_LEN 4096

static char paths[MAX_MACHINE][4096];      /* the file of each opened machine number */
static char *lines[MAX_LINES];
static int nlines;
static int cursor[MAX_MACHINE];            /* GetAllUserID's next line */

static int load(int machine)
{
    char buf[LINE_LEN];
    FILE *f;
    while (nlines > 0)
        free(lines[--nlines]);
    if (machine < 0 || machine >= MAX_MACHINE || !paths[machine][0] || !(f = fopen(paths[machine], "r")))
        return 0;
    while (nlines < MAX_LINES && fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        lines[nlines++] = strdup(buf);
    }
    fclose(f);
    return 1;
}

static int save(int machine)
{
    FILE *f = fopen(paths[machine], "w");
    int i;
    if (!f)
        return 0;
    for (i = 0; i < nlines; i++)
        fprintf(f, "%s\n", lines[i]);
    fclose(f);
    return 1;
}

/* the value of "key=" in a TAB-separated line, or -1 */
static long field(const char *line, const char *key)
{
    char pat[32];
    const char *p;
    snprintf(pat, sizeof pat, "\t%s=", key);
    p = strstr(line, pat);
    return p ? atol(p + strlen(pat)) : -1;
}

static int is_user(const char *line) { return strncmp(line, "user\t", 5) == 0; }

int OpenCommPort(int machine, int baudrate, int commport, const char *ip, int port, int password, int flag)
{
    char dir[4096];
    FILE *f;
    if (machine < 0 || machine >= MAX_MACHINE || !ip)
        return 0;
    folder(dir, sizeof dir);
    snprintf(paths[machine], sizeof paths[machine], "%s/%s_%d.txt", dir, ip, machine);
    if (!(f = fopen(paths[machine], "r"))) {
        paths[machine][0] = 0;
        return 0;
    }
    fclose(f);
    return 1;
}

int SetDeviceTime(int machine)
{
    char now[64];
    time_t t = time(NULL);
    int i;
    if (!load(machine))
        return 0;
    strftime(now, sizeof now, "clock=%Y-%m-%d %H:%M:%S", localtime(&t));
    for (i = 0; i < nlines && strncmp(lines[i], "clock=", 6) != 0; i++)
        ;
    if (i == nlines) {
        if (nlines == MAX_LINES)
            return 0;
        nlines++;
    } else
        free(lines[i]);
    lines[i] = strdup(now);
    return save(machine);
}

int ReadAllUserID(int machine)
{
    if (!load(machine))
        return 0;
    cursor[machine] = 0;
    return 1;
}

int GetAllUserID(int machine, int *enroll, int *emachine, int *backup, int *privilege, int *enable)
{
    if (!load(machine))
        return 0;
    while (cursor[machine] < nlines && !is_user(lines[cursor[machine]]))
        cursor[machine]++;
    if (cursor[machine] >= nlines)
        return 0;
    *enroll = (int)field(lines[cursor[machine]], "din");
    *emachine = machine;
    *backup = 0;
    *privilege = field(lines[cursor[machine]], "privilege") > 0 ? (int)field(lines[cursor[machine]], "privilege") : 0;
    *enable = field(lines[cursor[machine]], "enable") != 0;
    cursor[machine]++;
    return 1;
}

int ModifyPrivilege(int machine, int enroll, int emachine, int backup, int privilege)
{
    char buf[LINE_LEN], *p, *end;
    int i;
    if (!load(machine))
        return 0;
    for (i = 0; i < nlines; i++) {
        if (!is_user(lines[i]) || field(lines[i], "din") != enroll)
            continue;
        p = strstr(lines[i], "\tprivilege=");
        if (p) {
            end = strchr(p + 1, '\t');
            snprintf(buf, sizeof buf, "%.*s\tprivilege=%d%s", (int)(p - lines[i]), lines[i], privilege, end ? end : "");
        } else
            snprintf(buf, sizeof buf, "%s\tprivilege=%d", lines[i], privilege);
        free(lines[i]);
        lines[i] = strdup(buf);
        return save(machine);
    }
    return 0;
}
