/* Stand-in for the programs the lobby starts and watches by name, which this machine lacks: the
   network add-on (RBRnet.exe, RBRnet22.exe, RBRnet-ded.exe), the game (RichardBurnsRally_SSE.exe),
   Internet Explorer (iexplore.exe) and the Windows command interpreter (cmd). One source, built
   under each name: what it does follows the name it runs as. */
#include <libgen.h>
#include <stdio.h>
#include <string.h>
#include <unistd.h>

int main(int argc, char **argv) {
    char self[4096], ini[4200], line[4096];
    ssize_t n = readlink("/proc/self/exe", self, sizeof self - 1);
    self[n > 0 ? n : 0] = 0;
    const char *name = basename(strdup(self)), *dir = dirname(strdup(self));
    if (strcmp(name, "iexplore.exe") == 0) {
        /* the browser: writes the address it was handed, and keeps it in iexplore.log beside it */
        FILE *log = fopen(strcat(strcat(strcpy(ini, dir), "/"), "iexplore.log"), "a");
        for (int i = 1; i < argc; i++) fprintf(log, i > 1 ? " %s" : "%s", argv[i]), printf(i > 1 ? " %s" : "%s", argv[i]);
        fprintf(log, "\n"), printf("\n");
        return 0;
    }
    if (strcmp(name, "cmd") == 0) {
        /* runs nothing: writes each input line to standard error, up to exit, and keeps them in
           cmd.log beside it, where a shutdown it was asked for can be seen */
        FILE *log = fopen(strcat(strcat(strcpy(ini, dir), "/"), "cmd.log"), "a");
        while (fgets(line, sizeof line, stdin) && strncmp(line, "exit", 4) != 0) fputs(line, stderr), fputs(line, log);
        return 0;
    }
    /* the add-on or the game: writes the ini beside it that it was started with, then waits */
    snprintf(ini, sizeof ini, "%s/%s", dir, strcmp(name, "RBRnet-ded.exe") ? "RBRnet.ini" : "RBRnet-ded.ini");
    printf("%s started with %s\n", name, ini);
    FILE *f = fopen(ini, "r");
    if (f) {
        while (fgets(line, sizeof line, f)) fputs(line, stdout);
        fclose(f);
    }
    fflush(stdout);
    for (;;) pause();
}
