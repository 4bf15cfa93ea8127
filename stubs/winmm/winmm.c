/* Stand-in for PlaySound of winmm.dll under Mono, built beside the program as libwinmm.so, which
   Mono loads for "winmm.dll". Nothing is heard: it prints what it is asked to play or stop,
   answers whether the file is there, and keeps the name of the sound it loops until the next
   call, which PlayingSound returns. */
#include <stdio.h>
#include <unistd.h>

#define SND_LOOP 0x8

static char playing[4096];

int PlaySoundA(const char *name, int module, int flags)
{
    if (name == NULL) {
        printf("winmm: PlaySound stops %s\n", playing[0] ? playing : "nothing");
        playing[0] = '\0';
    } else if (access(name, R_OK) != 0) {
        printf("winmm: PlaySound finds no %s\n", name);
        fflush(stdout);
        return 0;
    } else {
        printf("winmm: PlaySound plays %s%s\n", name, (flags & SND_LOOP) ? " in a loop" : "");
        snprintf(playing, sizeof playing, "%s", (flags & SND_LOOP) ? name : "");
    }
    fflush(stdout);
    return 1;
}

const char *PlayingSound(void)
{
    return playing;
}
