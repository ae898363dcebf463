/* Stand-in for the suite's own programs that are not in this repository (the main support app
 * under each name the parts start it by, IXRORIO_RAA_*.exe, the SetupIXRORIO installer, ...).
 * Installed under each such name; it appends "started <name> <args>" to $STANDIN_LOG and stays up
 * a few seconds, so that a part that checks for it by process name sees it running. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

int main(int argc, char **argv)
{
    const char *name = strrchr(argv[0], '/') ? strrchr(argv[0], '/') + 1 : argv[0];
    const char *log = getenv("STANDIN_LOG");
    FILE *f = log ? fopen(log, "a") : stderr;
    int i;
    if (f) {
        fprintf(f, "started %s", name);
        for (i = 1; i < argc; i++) fprintf(f, " %s", argv[i]);
        fputc('\n', f);
        if (f != stderr) fclose(f);
    }
    sleep(5);
    return 0;
}
