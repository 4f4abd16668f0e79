/* Stand-in for shell32.dll (libshell32.so for Mono), which this machine lacks: ShellExecuteA
   with the "open" verb starts the named file as a program, or hands a web address to the
   browser stand-in on the PATH. Above 32 is success, 2 a missing file. */
#include <string.h>
#include <sys/prctl.h>
#include <sys/wait.h>
#include <unistd.h>

int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters, const char *directory, int show) {
    char path[4096];
    int web = strncmp(file, "http://", 7) == 0 || strncmp(file, "https://", 8) == 0;
    strncpy(path, file, sizeof path - 1);
    path[sizeof path - 1] = 0;
    for (char *c = path; *c; c++)
        if (*c == '\\') *c = '/';
    if (!web && access(path, X_OK) != 0) return 2;
    if (fork() == 0) {
        /* stays to wait for the program, so that it leaves no zombie behind when it ends */
        prctl(PR_SET_NAME, "shell32");
        pid_t program = fork();
        if (program == 0) {
            if (web) execlp("iexplore.exe", "iexplore.exe", file, (char *)0);
            else execl(path, path, parameters, (char *)0);
            _exit(127);
        }
        waitpid(program, 0, 0);
        _exit(0);
    }
    return 33;
}
