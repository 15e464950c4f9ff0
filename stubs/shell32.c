/*
 * Stand-in for ShellExecuteA of the Windows shell (shell32.dll), which Linux lacks. Mono loads
 * it as libshell32.so from LD_LIBRARY_PATH. It is no part of NotchBook's own code: it hands the
 * file to xdg-open without waiting, as the shell would open it, and says so on standard error.
 * Like ShellExecute it returns a value above 32 when the opener was started, else 32 or less.
 */
#include <spawn.h>
#include <stdio.h>

extern char **environ;

void *ShellExecuteA(void *hwnd, const char *operation, const char *file, const char *parameters,
                    const char *directory, int show)
{
    pid_t pid;
    char *argv[] = { "xdg-open", (char *)file, NULL };

    fprintf(stderr, "ShellExecute: %s %s\n", operation, file);
    return (void *)(long)(posix_spawnp(&pid, "xdg-open", NULL, NULL, argv, environ) == 0 ? 33 : 2);
}
