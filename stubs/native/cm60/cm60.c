/*
 * Stand-in for CM60.DLL, the card-controller library that DorroFen's Card calls.
 * Only the exports the example and tests use are here: OpenComm/CloseComm (serial link),
 * ConnectEx/DisConnectEx (TCP link), SetCtrlDatetime/GetCtrlDatetime (controller clock) and
 * Collect (new records). The controller is a small text state file:
 *   $CM60_STATE if set, else cm60.state beside this library.
 * Lines: "com=<port>", "tcp=<ip>:<port>" (open links), "offset=<s>" (controller clock minus
 * PC clock), "rec=<card> <yyyy-mm-dd hh:mm:ss>" (records not yet collected), and one
 * "call=<name> <args> <result>" line per call, oldest first.
 * The controller answers on 127.x.x.x only; other addresses get 100 (no device).
 * With CM60_TRACE set, each call and its result is also printed on stdout.
 * Built by cm60.targets: cc -shared -fPIC cm60.c -o libcm60.so; Mono finds it through the
 * dllmap in DorroFen.dll.config.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#pragma pack(push, 1)
typedef struct {
    char com[3];
    char ctrl[3];
    char params[1024];
    char port[4];
    char ip[15];
} CardParameter;
#pragma pack(pop)

enum { FAILED = 100, PARAM_ERROR = 104, SUCCESS = 105, COM_NOT_OPENED = 106, OPEN_FILE_ERROR = 107 };

#define MAX_LINES 512
static char lines[MAX_LINES][128];
static int nlines;

static const char *state_path(void)
{
    static char path[4096];
    const char *env = getenv("CM60_STATE");
    Dl_info info;
    char *slash;
    if (env && *env)
        return env;
    if (dladdr((void *)state_path, &info) && info.dli_fname &&
        strlen(info.dli_fname) < sizeof(path) - 16) {
        strcpy(path, info.dli_fname);
        slash = strrchr(path, '/');
        strcpy(slash ? slash + 1 : path, "cm60.state");
        return path;
    }
    return "cm60.state";
}

static void load(void)
{
    FILE *f = fopen(state_path(), "r");
    nlines = 0;
    if (!f)
        return;
    while (nlines < MAX_LINES && fgets(lines[nlines], sizeof(lines[0]), f)) {
        lines[nlines][strcspn(lines[nlines], "\r\n")] = 0;
        if (lines[nlines][0])
            nlines++;
    }
    fclose(f);
}

static int save(void)
{
    FILE *f = fopen(state_path(), "w");
    int i;
    if (!f)
        return 0;
    for (i = 0; i < nlines; i++)
        fprintf(f, "%s\n", lines[i]);
    fclose(f);
    return 1;
}

/* value of the first "key=" line, or NULL */
static const char *get(const char *key)
{
    size_t n = strlen(key);
    int i;
    for (i = 0; i < nlines; i++)
        if (strncmp(lines[i], key, n) == 0 && lines[i][n] == '=')
            return lines[i] + n + 1;
    return NULL;
}

static void drop(const char *key)
{
    size_t n = strlen(key);
    int i, j = 0;
    for (i = 0; i < nlines; i++)
        if (!(strncmp(lines[i], key, n) == 0 && lines[i][n] == '='))
            memmove(lines[j++], lines[i], sizeof(lines[0]));
    nlines = j;
}

static void add(const char *key, const char *value)
{
    if (nlines < MAX_LINES)
        snprintf(lines[nlines++], sizeof(lines[0]), "%s=%s", key, value);
}

static void set(const char *key, const char *value)
{
    drop(key);
    add(key, value);
}

/* copies a fixed, possibly unterminated char field */
static void field(char *out, const char *in, size_t len)
{
    memcpy(out, in, len);
    out[len] = 0;
}

/* logs the call in the state file (and on stdout with CM60_TRACE), saves, returns result */
static int done(const char *name, const char *args, int result)
{
    char call[120];
    int i;
    snprintf(call, sizeof(call), "%s %s %d", name, args, result);
    for (i = 0; nlines >= MAX_LINES - 8 && i < nlines; i++)
        if (strncmp(lines[i], "call=", 5) == 0) { /* keep the newest calls */
            memmove(lines[i], lines[i + 1], sizeof(lines[0]) * (nlines - i - 1));
            nlines--;
        }
    add("call", call);
    if (!save())
        result = OPEN_FILE_ERROR;
    if (getenv("CM60_TRACE")) {
        printf("  [CM60 stand-in] asked %s(%s), answered %d\n", name, args, result);
        fflush(stdout);
    }
    return result;
}

static int linked(void)
{
    return get("com") || get("tcp");
}

static time_t controller_now(void)
{
    const char *offset = get("offset");
    return time(NULL) + (offset ? atol(offset) : 0);
}

short OpenComm(CardParameter *p, short type)
{
    char port[4];
    load();
    field(port, p->com, 3);
    if (atoi(port) <= 0)
        return done("OpenComm", port, PARAM_ERROR);
    set("com", port);
    return done("OpenComm", port, SUCCESS);
}

short CloseComm(CardParameter *p, short type)
{
    char port[4];
    const char *open;
    load();
    field(port, p->com, 3);
    open = get("com");
    if (!open || atoi(open) != atoi(port))
        return done("CloseComm", port, COM_NOT_OPENED);
    drop("com");
    return done("CloseComm", port, SUCCESS);
}

short ConnectEx(CardParameter *p, short value)
{
    char ip[16], port[5], link[24];
    load();
    field(ip, p->ip, 15);
    field(port, p->port, 4);
    snprintf(link, sizeof(link), "%s:%s", ip, port);
    if (atoi(port) <= 0 || !ip[0])
        return done("ConnectEx", link, PARAM_ERROR);
    if (strncmp(ip, "127.", 4) != 0)
        return done("ConnectEx", link, FAILED);
    set("tcp", link);
    return done("ConnectEx", link, SUCCESS);
}

short DisConnectEx(CardParameter *p, short value)
{
    char ip[16], port[5], link[24];
    const char *open;
    load();
    field(ip, p->ip, 15);
    field(port, p->port, 4);
    snprintf(link, sizeof(link), "%s:%s", ip, port);
    open = get("tcp");
    if (!open || strcmp(open, link) != 0)
        return done("DisConnectEx", link, FAILED);
    drop("tcp");
    return done("DisConnectEx", link, SUCCESS);
}

/* sets the controller clock to the PC clock */
short SetCtrlDatetime(CardParameter *p, int type)
{
    load();
    if (!linked())
        return done("SetCtrlDatetime", "", FAILED);
    set("offset", "0");
    return done("SetCtrlDatetime", "", SUCCESS);
}

/* writes the controller clock as "yyyy-mm-dd hh:mm:ss" into the parameter block */
short GetCtrlDatetime(CardParameter *p, short value)
{
    time_t now;
    load();
    if (!linked())
        return done("GetCtrlDatetime", "", FAILED);
    now = controller_now();
    memset(p->params, 0, sizeof(p->params));
    strftime(p->params, sizeof(p->params), "%Y-%m-%d %H:%M:%S", localtime(&now));
    return done("GetCtrlDatetime", p->params, SUCCESS);
}

/* moves the uncollected records, one "<card> <time>" line each, into the parameter block */
int Collect(CardParameter *p, int type)
{
    char count[16];
    size_t used = 0, n;
    int i, j = 0, taken = 0;
    load();
    if (!linked())
        return done("Collect", "", FAILED);
    memset(p->params, 0, sizeof(p->params));
    for (i = 0; i < nlines; i++) {
        n = strlen(lines[i]);
        if (strncmp(lines[i], "rec=", 4) == 0 && used + n - 4 + 1 < sizeof(p->params)) {
            sprintf(p->params + used, "%s\n", lines[i] + 4);
            used += n - 4 + 1;
            taken++;
        } else {
            memmove(lines[j++], lines[i], sizeof(lines[0]));
        }
    }
    nlines = j;
    snprintf(count, sizeof(count), "%d records", taken);
    return done("Collect", count, SUCCESS);
}
