/* Stand-in for the shell32 functions that obvatra calls (libshell32.so, loaded by Mono for
 * "shell32.dll" and, through the dllmap in obvatra.exe.config, "SHELL32.DLL"): ShellExecuteA opens
 * a file or address with the desktop's default handler (xdg-open), and SHFileOperation's
 * FO_DELETE moves files into the freedesktop.org Trash. Paths take "\" as well as "/". */
#include <errno.h>
#include <fcntl.h>
#include <limits.h>
#include <spawn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/wait.h>
#include <time.h>
#include <unistd.h>

extern char **environ;

/* Runs the program and waits for it: its exit code, or -1 when it could not be started. */
static int run(char *const argv[], int wait_for_it)
{
    pid_t pid, child;
    int status;
    if (wait_for_it) {
        if (posix_spawnp(&pid, argv[0], NULL, NULL, argv, environ) != 0) return -1;
        if (waitpid(pid, &status, 0) < 0 || !WIFEXITED(status)) return -1;
        return WEXITSTATUS(status);
    }
    /* Started from a child that ends at once, so that nothing waits for the program itself. */
    child = fork();
    if (child == 0) _exit(posix_spawnp(&pid, argv[0], NULL, NULL, argv, environ) == 0 ? 0 : 1);
    if (child < 0 || waitpid(child, &status, 0) < 0 || !WIFEXITED(status)) return -1;
    return WEXITSTATUS(status) == 0 ? 0 : -1;
}

int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show)
{
    char *argv[] = { "xdg-open", (char *)file, NULL };
    (void)hwnd; (void)operation; (void)parameters; (void)directory; (void)show;
    return run(argv, 0) == 0 ? 42 : 31;
}

typedef struct {
    void *hwnd;
    int wFunc;
    const char *pFrom;
    const char *pTo;
    short fFlags;
    int fAnyOperationsAborted;
    void *hNameMappings;
    const char *lpszProgressTitle;
} SHFILEOPSTRUCTA;

#define FO_DELETE 3
#define FOF_NOCONFIRMATION 0x10
#define FOF_ALLOWUNDO 0x40
#define ERROR_CANCELLED 1223

static void make_dirs(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p + 1; *c; c++)
        if (*c == '/') { *c = 0; mkdir(p, 0700); *c = '/'; }
    mkdir(p, 0700);
    free(p);
}

static int copy_file(const char *from, const char *to)
{
    char buf[65536];
    ssize_t n;
    int in = open(from, O_RDONLY), out = open(to, O_WRONLY | O_CREAT | O_EXCL, 0600), ok = in >= 0 && out >= 0;
    while (ok && (n = read(in, buf, sizeof buf)) > 0) ok = write(out, buf, n) == n;
    if (in >= 0) close(in);
    if (out >= 0) close(out);
    if (ok) return unlink(from);
    if (out >= 0) unlink(to);
    return -1;
}

/* Moves one file, with its full path, into the trash (XDG_DATA_HOME/Trash) beside its .trashinfo file. */
static int trash(const char *path)
{
    char trash_dir[PATH_MAX], name[PATH_MAX], info[PATH_MAX + 32], target[PATH_MAX + 32], stamp[32];
    const char *data = getenv("XDG_DATA_HOME"), *base, *c;
    time_t now = time(NULL);
    FILE *f;
    int i, fd;
    if (data && *data) snprintf(trash_dir, sizeof trash_dir, "%s/Trash", data);
    else snprintf(trash_dir, sizeof trash_dir, "%s/.local/share/Trash", getenv("HOME") ? getenv("HOME") : "");
    base = strrchr(path, '/') + 1;
    snprintf(info, sizeof info, "%s/info", trash_dir);
    make_dirs(info);
    snprintf(info, sizeof info, "%s/files", trash_dir);
    make_dirs(info);
    for (i = 1; ; i++) {
        if (i == 1) snprintf(name, sizeof name, "%s", base);
        else snprintf(name, sizeof name, "%s.%d", base, i);
        snprintf(info, sizeof info, "%s/info/%s.trashinfo", trash_dir, name);
        fd = open(info, O_WRONLY | O_CREAT | O_EXCL, 0600);
        if (fd >= 0) break;
        if (errno != EEXIST) return 5;
    }
    f = fdopen(fd, "w");
    strftime(stamp, sizeof stamp, "%Y-%m-%dT%H:%M:%S", localtime(&now));
    fputs("[Trash Info]\nPath=", f);
    for (c = path; *c; c++) {
        if (strchr("ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789/-_.~", *c)) fputc(*c, f);
        else fprintf(f, "%%%02X", (unsigned char)*c);
    }
    fprintf(f, "\nDeletionDate=%s\n", stamp);
    fclose(f);
    snprintf(target, sizeof target, "%s/files/%s", trash_dir, name);
    if (rename(path, target) == 0 || (errno == EXDEV && copy_file(path, target) == 0)) return 0;
    unlink(info);
    return 5;
}

static int confirm(const char *file)
{
    char text[PATH_MAX + 64];
    char *argv[] = { "zenity", "--question", "--no-markup", "--title=ファイルの削除", "--ok-label=はい",
                     "--cancel-label=いいえ", text, NULL };
    snprintf(text, sizeof text, "--text=%s\n\nをごみ箱に移動しますか?", file);
    return run(argv, 1) == 0;
}

int SHFileOperation(SHFILEOPSTRUCTA *op)
{
    const char *file;
    char path[PATH_MAX], full[PATH_MAX];
    int rc, i;
    if (op->wFunc != FO_DELETE || !(op->fFlags & FOF_ALLOWUNDO)) return 0x78;
    op->fAnyOperationsAborted = 0;
    for (file = op->pFrom; file && *file; file += strlen(file) + 1) {
        snprintf(path, sizeof path, "%s", file);
        for (i = 0; path[i]; i++)
            if (path[i] == '\\') path[i] = '/';
        if (!realpath(path, full)) return 2;
        if (!(op->fFlags & FOF_NOCONFIRMATION) && !confirm(full)) {
            op->fAnyOperationsAborted = 1;
            return ERROR_CANCELLED;
        }
        if ((rc = trash(full)) != 0) return rc;
    }
    return 0;
}
