/* Stand-in for winmm.dll, the Windows sound device (built as libwinmm.so).
 * It plays nothing: it keeps the state of each alias from the MCI strings it is sent
 * (open, play, stop, close, setaudio <alias> volume to N) and answers
 * "status <alias> mode" with "playing" or "stopped" from that state. */
#include <stdio.h>
#include <string.h>

#define MAX_ALIAS 64

struct device { char alias[128]; int open, playing, volume; };
static struct device devices[MAX_ALIAS];

static struct device *find(const char *alias, int create)
{
    struct device *free_slot = NULL;
    for (int i = 0; i < MAX_ALIAS; i++) {
        if (devices[i].open && strcmp(devices[i].alias, alias) == 0) return &devices[i];
        if (!devices[i].open && !free_slot) free_slot = &devices[i];
    }
    if (!create || !free_slot) return NULL;
    memset(free_slot, 0, sizeof *free_slot);
    snprintf(free_slot->alias, sizeof free_slot->alias, "%s", alias);
    free_slot->open = 1;
    free_slot->volume = 1000;
    return free_slot;
}

static void answer(char *ret, unsigned int len, const char *text)
{
    if (ret && len > 0) snprintf(ret, (size_t)len, "%s", text);
}

int mciSendStringA(const char *command, char *ret, unsigned int len, void *callback)
{
    char verb[32] = "", alias[128] = "", word[32] = "";
    int volume;
    const char *p;
    (void)callback;
    if (!command || sscanf(command, "%31s", verb) != 1) return 1;
    if (strcmp(verb, "open") == 0) {
        /* open "<path>" alias <alias> */
        p = strstr(command, " alias ");
        if (!p || sscanf(p + 7, "%127s", alias) != 1) return 1;
        find(alias, 1)->playing = 0;
        return 0;
    }
    if (sscanf(command, "%*s %127s", alias) != 1) return 1;
    struct device *d = find(alias, 0);
    if (strcmp(verb, "status") == 0) {
        sscanf(command, "%*s %*s %31s", word);
        if (strcmp(word, "mode") != 0) return 1;
        answer(ret, len, d && d->playing ? "playing" : "stopped");
        return d ? 0 : 1;
    }
    if (!d) return 1;
    if (strcmp(verb, "play") == 0) d->playing = 1;
    else if (strcmp(verb, "stop") == 0) d->playing = 0;
    else if (strcmp(verb, "close") == 0) d->open = 0;
    else if (strcmp(verb, "setaudio") == 0 && sscanf(command, "%*s %*s volume to %d", &volume) == 1) d->volume = volume;
    else return 1;
    return 0;
}
