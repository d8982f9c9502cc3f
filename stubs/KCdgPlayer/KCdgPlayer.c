/* Stand-in for KCdgPlayer.dll, a native Windows CD+G lyric player window (libKCdgPlayer.so beside
 * the program). It hands out a handle per opened file and keeps each handle's state: the file, the
 * window's place and size, shown or hidden, and a position in milliseconds that runs with the clock
 * while it plays. It draws nothing. */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define MAX_PLAYERS 64

struct player {
    int used;
    char file[1024];
    int parent, visible, playing, left, top, width, height, colour, updates;
    long long position_ms;   /* at started_ms while playing */
    long long started_ms;
};

static struct player players[MAX_PLAYERS + 1];

static long long now_ms(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (long long)ts.tv_sec * 1000 + ts.tv_nsec / 1000000;
}

static struct player *find(int handle)
{
    if (handle < 1 || handle > MAX_PLAYERS || !players[handle].used)
        return NULL;
    return &players[handle];
}

static long long position(struct player *p)
{
    return p->playing ? p->position_ms + (now_ms() - p->started_ms) : p->position_ms;
}

int CDGPlayerOpenExt(void *app, const char *cdg_file, int parent_window, int internal_audio_timer)
{
    for (int h = 1; h <= MAX_PLAYERS; h++) {
        if (!players[h].used) {
            memset(&players[h], 0, sizeof players[h]);
            players[h].used = 1;
            strncpy(players[h].file, cdg_file ? cdg_file : "", sizeof players[h].file - 1);
            players[h].parent = parent_window;
            return h;
        }
    }
    return 0;
}

void CDGPlayerClose(int handle)
{
    struct player *p = find(handle);
    if (p) p->used = 0;
}

void CDGPlayerShow(int handle)
{
    struct player *p = find(handle);
    if (p) p->visible = 1;
}

void CDGPlayerHide(int handle)
{
    struct player *p = find(handle);
    if (p) p->visible = 0;
}

void CDGPlayerPlay(int handle)
{
    struct player *p = find(handle);
    if (p && !p->playing) {
        p->started_ms = now_ms();
        p->playing = 1;
    }
}

void CDGPlayerPause(int handle)
{
    struct player *p = find(handle);
    if (p) {
        p->position_ms = position(p);
        p->playing = 0;
    }
}

void CDGPlayerPosSet(int handle, int millisecs)
{
    struct player *p = find(handle);
    if (p) {
        p->position_ms = millisecs;
        p->started_ms = now_ms();
    }
}

void CDGPlayerLeftSet(int handle, int value) { struct player *p = find(handle); if (p) p->left = value; }
void CDGPlayerTopSet(int handle, int value) { struct player *p = find(handle); if (p) p->top = value; }
void CDGPlayerWidthSet(int handle, int value) { struct player *p = find(handle); if (p) p->width = value; }
void CDGPlayerHeightSet(int handle, int value) { struct player *p = find(handle); if (p) p->height = value; }
void CDGPlayerDefaultColourSet(int handle, int argb) { struct player *p = find(handle); if (p) p->colour = argb; }
void CDGPlayerMaxScreenUpdatesPerSecSet(int handle, int value) { struct player *p = find(handle); if (p) p->updates = value; }
