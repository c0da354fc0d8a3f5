/* Stand-in for Windows' winmm.dll: sndPlaySoundA writes the sound it was asked to play to
   standard error and reports success; nothing is played. */
#include <stdio.h>

int sndPlaySoundA(const char *name, unsigned int flags)
{
    fprintf(stderr, "sndPlaySound: %s (flags %u)\n", name, flags);
    return 1;
}
