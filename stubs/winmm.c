/* Stand-in for Windows' winmm.dll, which does not exist on this machine and has no sound device
 * to play on. Built with gcc into libwinmm.so, which Mono loads for "winmm.dll". PlaySound checks
 * that the named file can be read and reports one line, "PlaySound <name> played" or
 * "PlaySound <name> not found", appended to the file named by WINMM_LOG, else to standard error.
 * It returns 1 when played and 0 when not, as the real call does. */
#include <stdio.h>
#include <stdlib.h>

int PlaySound(const char *name, int module, int flags)
{
    FILE *wav = name ? fopen(name, "rb") : NULL;
    const char *log_name = getenv("WINMM_LOG");
    FILE *log = log_name ? fopen(log_name, "a") : NULL;
    fprintf(log ? log : stderr, "PlaySound %s %s\n", name ? name : "(null)", wav ? "played" : "not found");
    if (log) fclose(log);
    if (wav) fclose(wav);
    return wav != NULL;
}
