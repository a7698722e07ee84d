/* Stand-in for Windows' winmm.dll, a sound device library that Linux lacks: built as libwinmm.so and
   found by Mono through LD_LIBRARY_PATH. PlaySound plays nothing; it writes the sound's name to stderr. */
#include <stdio.h>

int PlaySound(const char *name, int module, int flags)
{
    fprintf(stderr, "PlaySound: %s\n", name);
    return 1;
}
