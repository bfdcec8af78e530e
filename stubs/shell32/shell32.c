/* Stand-in for the Windows shell's shell32.dll, which this machine lacks: Mono loads this library
   (libshell32.so beside App.exe) for "shell32.dll". The recycle bin is the desktop trash under the
   home folder: $XDG_DATA_HOME/Trash/files, else $HOME/.local/share/Trash/files. */
#include <spawn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/wait.h>

#define FO_DELETE 3
#define FOF_ALLOWUNDO 64

extern char **environ;

typedef struct {
    int hwnd;
    int wFunc;
    const char *pFrom;
    const char *pTo;
    short fFlags;
    int fAnyOperationsAborted;
    int hNameMappings;
    const char *lpszProgressTitle;
} SHFILEOPSTRUCTA;

static void trash_folder(char *out, size_t size) {
    const char *data = getenv("XDG_DATA_HOME");
    if (data && *data)
        snprintf(out, size, "%s/Trash/files", data);
    else
        snprintf(out, size, "%s/.local/share/Trash/files", getenv("HOME"));
}

static int run(char *const argv[]) {
    pid_t pid;
    int status;
    if (posix_spawnp(&pid, argv[0], NULL, NULL, argv, environ) != 0 || waitpid(pid, &status, 0) < 0)
        return 1;
    return WIFEXITED(status) ? WEXITSTATUS(status) : 1;
}

/* Moves the path it is given (a Windows path may use backslashes) into the trash folder. */
int SHFileOperationA(SHFILEOPSTRUCTA *op) {
    char trash[4096], path[4096];
    if (op->wFunc != FO_DELETE || !(op->fFlags & FOF_ALLOWUNDO))
        return 1;
    trash_folder(trash, sizeof trash);
    snprintf(path, sizeof path, "%s", op->pFrom);
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    char *mkdir_argv[] = {"mkdir", "-p", trash, NULL};
    char *mv_argv[] = {"mv", "-f", "--backup=numbered", "--", path, trash, NULL};
    return run(mkdir_argv) || run(mv_argv);
}

/* Empties the trash folder; the root path and flags are not used. */
int SHEmptyRecycleBinA(int hwnd, const char *root, int flags) {
    char trash[4096];
    trash_folder(trash, sizeof trash);
    char *rm_argv[] = {"rm", "-rf", "--", trash, NULL};
    char *mkdir_argv[] = {"mkdir", "-p", trash, NULL};
    return run(rm_argv) || run(mkdir_argv);
}
