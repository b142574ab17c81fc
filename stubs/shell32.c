/*
 * Stand-in for shell32.dll's ShellExecuteA, built as libshell32.so: hands the file or URL to
 * xdg-open and waits for it. Returns above 32 when xdg-open succeeded, 32 or less when it could
 * not be started (2, file not found) or failed (31, no association).
 */
#include <spawn.h>
#include <sys/wait.h>

extern char **environ;

int ShellExecuteA(void *hwnd, const char *lpOperation, const char *lpFile, const char *lpParameters,
                  const char *lpDirectory, int nShowCmd)
{
    char *argv[] = { "xdg-open", (char *)lpFile, NULL };
    pid_t pid;
    int status;
    (void)hwnd; (void)lpOperation; (void)lpParameters; (void)lpDirectory; (void)nShowCmd;
    if (lpFile == NULL || posix_spawnp(&pid, "xdg-open", NULL, NULL, argv, environ) != 0)
        return 2;
    if (waitpid(pid, &status, 0) != pid || !WIFEXITED(status) || WEXITSTATUS(status) != 0)
        return 31;
    return 42;
}
