/* Stand-in for Windows' shell32.dll, built as libshell32.so for Mono: FindExecutable only, on this
   machine's own file associations through xdg-mime. "\" in the path stands for "/".
   Returns 2 when the file does not exist, 31 when no program is associated with its type, else 42
   with the associated program (its desktop entry) in result, 255 characters at most. */
#include <spawn.h>
#include <string.h>
#include <sys/wait.h>
#include <unistd.h>

extern char **environ;

/* Runs xdg-mime query <what> <argument> and keeps the first line it prints. */
static void query(const char *what, const char *argument, char *line, size_t size)
{
    char *argv[] = { "xdg-mime", "query", (char *)what, (char *)argument, NULL };
    int pipe_ends[2];
    size_t length = 0;
    ssize_t got;
    pid_t pid;
    posix_spawn_file_actions_t actions;
    line[0] = '\0';
    if (pipe(pipe_ends) != 0)
        return;
    posix_spawn_file_actions_init(&actions);
    posix_spawn_file_actions_adddup2(&actions, pipe_ends[1], STDOUT_FILENO);
    posix_spawn_file_actions_addclose(&actions, pipe_ends[0]);
    int spawned = posix_spawnp(&pid, "xdg-mime", &actions, NULL, argv, environ) == 0;
    close(pipe_ends[1]);
    if (spawned) {
        while (length < size - 1 && (got = read(pipe_ends[0], line + length, size - 1 - length)) > 0)
            length += (size_t)got;
        waitpid(pid, NULL, 0);
    }
    close(pipe_ends[0]);
    posix_spawn_file_actions_destroy(&actions);
    line[length] = '\0';
    line[strcspn(line, "\r\n")] = '\0';
}

int FindExecutable(const char *file, const char *directory, char *result)
{
    char path[4096], type[256], program[256];
    (void)directory;
    strncpy(path, file, sizeof path - 1);
    path[sizeof path - 1] = '\0';
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (access(path, F_OK) != 0)
        return 2;
    query("filetype", path, type, sizeof type);
    if (type[0] == '\0')
        return 31;
    query("default", type, program, sizeof program);
    if (program[0] == '\0')
        return 31;
    strcpy(result, program);
    return 42;
}
