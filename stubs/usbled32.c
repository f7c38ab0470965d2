/* Stand-in for usbled32.dll, the USB LED controller's Windows DLL, which can't be had here.
 * It drives no device: it reports each colour sent by setld as one line "setld R G B", on
 * standard output or, when USBLED32_LOG is set, appended to the file it names. */
#include <stdio.h>
#include <stdlib.h>

int opendevice(void) { return 1; }

int closedevice(void) { return 1; }

int setld(int r, int g, int b)
{
    const char *path = getenv("USBLED32_LOG");
    FILE *out = path ? fopen(path, "a") : stdout;
    if (!out)
        return 0;
    fprintf(out, "setld %d %d %d\n", r, g, b);
    fflush(out);
    if (out != stdout)
        fclose(out);
    return 1;
}
