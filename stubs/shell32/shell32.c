/*
 * Stand-in for Windows' shell32.dll (and for the same entry point that the code declares on
 * "sheltarg.dll"), for running the suite under Mono. Built by shell32.proj into bin/ as
 * libshell32.so and libsheltarg.so, the names Mono probes beside the exe for "shell32.dll" and
 * "sheltarg.dll".
 *
 * ShellExecuteA(hwnd, operation, file, parameters, directory, show): prints each request on
 * standard error and starts the named file where this machine can: a .exe through mono, any
 * other executable file directly, a bare name found on PATH; a folder, a document or a URL through
 * xdg-open when it is installed. Returns what ShellExecute returns: 42 (above 32) on success,
 * 2 (ERROR_FILE_NOT_FOUND) when the file does not exist and is not a URL, 31
 * (SE_ERR_NOASSOC) when nothing here opens it. Windows paths are read as Mono's MONO_IOMAP=all
 * reads them: "\" is "/", a drive letter is dropped, names match without regard to case.
 *
 * ExtractIcon / ExtractIconA: returns no icon handle (0); callers then use
 * their own fallback.
 */
#define _GNU_SOURCE
#include <dirent.h>
#include <spawn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <unistd.h>

#define SE_SUCCESS 42
#define SE_ERR_FNF 2
#define SE_ERR_NOASSOC 31

static const char *str(const char *s) { return s ? s : ""; }

/* Windows path to this system's path, as MONO_IOMAP=all does. Result is malloc'd. */
static char *map_path(const char *win)
{
    const char *s = win;
    if (((s[0] >= 'A' && s[0] <= 'Z') || (s[0] >= 'a' && s[0] <= 'z')) && s[1] == ':')
        s += 2;
    char *p = strdup(s);
    int absolute = s[0] == '/' || s[0] == '\\';
    for (char *c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    struct stat st;
    if (stat(p, &st) == 0 || strchr(p, '/') == NULL)
        return p;
    /* match each component without regard to case */
    char *out = calloc(strlen(p) + 2, 1);
    char *save = NULL, *part = strtok_r(p, "/", &save);
    if (absolute)
        strcpy(out, "/");
    while (part) {
        const char *dirname = out[0] ? out : ".";
        DIR *d = opendir(dirname);
        const char *found = part;
        struct dirent *e;
        while (d && (e = readdir(d)) != NULL)
            if (strcasecmp(e->d_name, part) == 0) {
                found = e->d_name;
                break;
            }
        if (out[0] && out[strlen(out) - 1] != '/')
            strcat(out, "/");
        strcat(out, found);
        if (d)
            closedir(d);
        part = strtok_r(NULL, "/", &save);
    }
    free(p);
    return out;
}

static int is_url(const char *f)
{
    return strstr(f, "://") != NULL || strncasecmp(f, "mailto:", 7) == 0 ||
           strncasecmp(f, "www.", 4) == 0;
}

/* Full path of name on PATH, or NULL. Result is malloc'd. */
static char *on_path(const char *name)
{
    const char *path = getenv("PATH");
    if (!path || !*name || strchr(name, '/'))
        return NULL;
    char *copy = strdup(path), *save = NULL;
    for (char *dir = strtok_r(copy, ":", &save); dir; dir = strtok_r(NULL, ":", &save)) {
        char *full = malloc(strlen(dir) + strlen(name) + 2);
        sprintf(full, "%s/%s", dir, name);
        struct stat st;
        if (stat(full, &st) == 0 && S_ISREG(st.st_mode) && access(full, X_OK) == 0) {
            free(copy);
            return full;
        }
        free(full);
    }
    free(copy);
    return NULL;
}

/* Starts argv in a session of its own. posix_spawn, not fork: a fork of the multithreaded Mono
 * process can hang in the runtime's fork handlers. */
static void start(char **argv, const char *dir)
{
    posix_spawnattr_t attr;
    posix_spawn_file_actions_t actions;
    pid_t pid;
    posix_spawnattr_init(&attr);
    posix_spawnattr_setflags(&attr, POSIX_SPAWN_SETSID);
    posix_spawn_file_actions_init(&actions);
    if (dir && *dir)
        posix_spawn_file_actions_addchdir_np(&actions, dir);
    if (posix_spawnp(&pid, argv[0], &actions, &attr, argv, environ) != 0)
        fprintf(stderr, "shell32 stand-in: cannot start %s\n", argv[0]);
    posix_spawn_file_actions_destroy(&actions);
    posix_spawnattr_destroy(&attr);
    for (char **a = argv; *a; a++)
        free(*a);
    free(argv);
}

/* Splits parameters on blanks, keeping "quoted parts" together, after the first n argv slots. */
static char **build_argv(const char *first, const char *second, const char *params)
{
    size_t cap = strlen(params) + 4;
    char **argv = calloc(cap, sizeof(char *));
    size_t n = 0;
    argv[n++] = strdup(first);
    if (second)
        argv[n++] = strdup(second);
    const char *p = params;
    while (*p) {
        while (*p == ' ' || *p == '\t')
            p++;
        if (!*p)
            break;
        char *arg = calloc(strlen(p) + 1, 1), *a = arg;
        int quoted = 0;
        while (*p && (quoted || (*p != ' ' && *p != '\t'))) {
            if (*p == '"')
                quoted = !quoted;
            else
                *a++ = *p;
            p++;
        }
        argv[n++] = arg;
    }
    return argv;
}

int ShellExecuteA(int hwnd, const char *lpOperation, const char *lpFile, const char *lpParameters,
                  const char *lpDirectory, int nShowCmd)
{
    (void)hwnd;
    (void)nShowCmd;
    const char *file = str(lpFile), *params = str(lpParameters);
    fprintf(stderr, "shell32 stand-in: ShellExecute operation=\"%s\" file=\"%s\" parameters=\"%s\"\n",
            str(lpOperation), file, params);
    int rc;
    char *dir = lpDirectory && *lpDirectory ? map_path(lpDirectory) : NULL;
    char *opener = on_path("xdg-open");
    if (is_url(file)) {
        if (opener) {
            start(build_argv(opener, file, ""), dir);
            rc = SE_SUCCESS;
        } else
            rc = SE_ERR_NOASSOC;
    } else {
        char *path = map_path(file), *found = NULL;
        struct stat st;
        int exists = stat(path, &st) == 0;
        if (!exists && (found = on_path(path)) != NULL) {
            free(path);
            path = found;
            exists = stat(path, &st) == 0;
        }
        size_t len = strlen(path);
        if (!exists) {
            rc = SE_ERR_FNF;
        } else if (S_ISREG(st.st_mode) && len > 4 && strcasecmp(path + len - 4, ".exe") == 0) {
            start(build_argv("mono", path, params), dir);
            rc = SE_SUCCESS;
        } else if (S_ISREG(st.st_mode) && access(path, X_OK) == 0) {
            start(build_argv(path, NULL, params), dir);
            rc = SE_SUCCESS;
        } else if (opener) {
            start(build_argv(opener, path, ""), dir);
            rc = SE_SUCCESS;
        } else
            rc = SE_ERR_NOASSOC;
        free(path);
    }
    free(opener);
    free(dir);
    fprintf(stderr, "shell32 stand-in: ShellExecute returns %d\n", rc);
    return rc;
}

void *ExtractIcon(int hInst, const char *lpszExeFileName, int nIconIndex)
{
    (void)hInst;
    (void)lpszExeFileName;
    (void)nIconIndex;
    return NULL;
}

void *ExtractIconA(int hInst, const char *file, int index) { return ExtractIcon(hInst, file, index); }
