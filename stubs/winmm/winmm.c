/* STAND-IN for Windows' winmm.dll, built as libwinmm.so beside the program, where Mono looks for
 * "winmm.dll". There is no sound card here: PlaySoundA plays nothing. It answers as PlaySound
 * would (FALSE for a file that cannot be read) and writes to stderr what it was asked to play or
 * to stop. */
#include <stdio.h>

#define SND_LOOP 0x8
#define SND_FILENAME 0x20000

int PlaySoundA(const char *name, int module, int flags)
{
    (void)module;
    if (name == NULL) {
        fprintf(stderr, "winmm stand-in: stop\n");
        return 1;
    }
    if (flags & SND_FILENAME) {
        FILE *file = fopen(name, "rb");
        if (file == NULL) {
            fprintf(stderr, "winmm stand-in: cannot play %s\n", name);
            return 0;
        }
        fclose(file);
    }
    fprintf(stderr, "winmm stand-in: play %s%s\n", name, (flags & SND_LOOP) ? " (looped)" : "");
    return 1;
}
