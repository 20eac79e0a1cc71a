/* Stand-in for NeacInterface.dll, the native anti-cheat interface library that the launcher calls
   (built as libNeacInterface.so, which DllImport("NeacInterface.dll") finds under mono). It keeps
   the callback, reports success at each step, and SendData starts the game named in the payload. */
#include <spawn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

extern char **environ;

/* The values of the launcher's Neac.NeacError. */
enum { NeacE_Init_Msg_Succ = 0, NeacE_Init_StartNeac_Succ = 2 };

typedef void (*neac_callback)(int error, const char *text, int len);
static neac_callback callback;
static char text[8000]; /* the launcher copies 8000 bytes from the pointer it is handed */

static void report(int error, const char *msg)
{
    strncpy(text, msg, sizeof text - 1);
    callback(error, text, (int)strlen(text));
}

int InitNeacInterface(neac_callback cb)
{
    callback = cb;
    return 1;
}

void StartLocalServer(void)
{
    report(NeacE_Init_Msg_Succ, "local server started");
}

int StartNeac(void)
{
    report(NeacE_Init_StartNeac_Succ, "neac started");
    return 1;
}

static size_t base64_decode(const char *s, char *out)
{
    static const char abc[] = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/";
    size_t n = 0;
    unsigned bits = 0;
    int have = 0;
    for (const char *p; *s; s++) {
        if (!(p = strchr(abc, *s)) || !*p) continue; /* skips the '=' padding */
        bits = bits << 6 | (unsigned)(p - abc);
        if ((have += 6) >= 8) out[n++] = (char)(bits >> (have -= 8));
    }
    out[n] = 0;
    return n;
}

/* Copies the JSON string value of key into out, undoing \x and \uXXXX escapes. */
static void json_string(const char *json, const char *key, char *out, size_t size)
{
    char pat[64];
    size_t n = 0;
    snprintf(pat, sizeof pat, "\"%s\":\"", key);
    const char *p = strstr(json, pat);
    for (p = p ? p + strlen(pat) : ""; *p && *p != '"' && n + 4 < size; p++) {
        unsigned c;
        if (*p != '\\') out[n++] = *p;
        else if (*++p != 'u' || sscanf(p + 1, "%4x", &c) != 1) out[n++] = *p; /* \" \\ \/ */
        else if (p += 4, c < 0x80) out[n++] = (char)c;
        else if (c < 0x800) out[n++] = (char)(0xC0 | c >> 6), out[n++] = (char)(0x80 | (c & 63));
        else out[n++] = (char)(0xE0 | c >> 12), out[n++] = (char)(0x80 | (c >> 6 & 63)), out[n++] = (char)(0x80 | (c & 63));
    }
    out[n] = 0;
}

void SendData(const char *src, int len, int cmd)
{
    static char gamepath[4096], cmdline[4096];
    char *json = malloc(strlen(src) + 1);
    pid_t pid;
    (void)len;
    base64_decode(src, json);
    printf("interface stand-in SendData cmd %d: %s\n", cmd, json);
    json_string(json, "gamepath", gamepath, sizeof gamepath);
    json_string(json, "cmdline", cmdline, sizeof cmdline);
    char *argv[] = { gamepath, cmdline, NULL };
    if (posix_spawn(&pid, gamepath, NULL, NULL, argv, environ) != 0)
        printf("interface stand-in could not start %s\n", gamepath);
    fflush(stdout);
    free(json);
}
