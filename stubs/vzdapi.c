/*
 * vzdapi.c - stand-in for the VZones client DLLs (vzdapi.dll / vzdapiold.dll),
 * user32's window calls and winmm's PlaySound, for running and testing the
 * card without VZones.
 *
 * build.sh compiles this one file into libvzdapi.so, libvzdapiold.so,
 * libuser32.so and libwinmm.so; each exports every function below.
 *
 * The "world" is a folder of plain files, named by the environment variable
 * VZONES_DIR (read at each call; default "."):
 *   chat.txt     the chat; DapiGetText reads it, DapiSpeak/DapiESP
 *                append lines ending "\r\n"
 *   avatars.txt  logged-in avatars, one per line, in login order
 *   buttons.txt  numbers of the active buttons, one per line
 *   titles.txt   window titles, "<avatar>\t<title>" per line; an avatar
 *                without one has the title "VZones - <avatar>"
 *   sounds.txt   paths of the sounds played, one per line
 *   dapi.log     "start <app>" / "stop" lines
 * Blank lines and a trailing '\r' are ignored when reading these files.
 *
 * Strings arrive as UTF-8 char *. Returned strings are malloc'ed; Mono frees
 * them with free().
 */

#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

#define WM_GETTEXT        13
#define WM_GETTEXTLENGTH  14

/* Window chosen by DapiSetVZWindow: 1-based, 0 = last avatar. */
static int selected_window = 0;

/* Lines of a world file, pointing into one buffer. */
struct lines {
    char *text;
    char **line;
    int count;
};

static void world_path(char *path, size_t size, const char *name)
{
    const char *dir = getenv("VZONES_DIR");

    if (dir == NULL || *dir == '\0')
        dir = ".";
    snprintf(path, size, "%s/%s", dir, name);
}

/* Whole content of a world file, malloc'ed, or NULL when it cannot be read. */
static char *read_world_file(const char *name)
{
    char path[4096];
    FILE *f;
    char *text = NULL;
    size_t len = 0, cap = 0, n;

    world_path(path, sizeof path, name);
    f = fopen(path, "rb");
    if (f == NULL)
        return NULL;
    do {
        if (cap - len < 4096) {
            char *more = realloc(text, cap + 65536);
            if (more == NULL) {
                free(text);
                fclose(f);
                return NULL;
            }
            text = more;
            cap += 65536;
        }
        n = fread(text + len, 1, cap - len - 1, f);
        len += n;
    } while (n > 0);
    fclose(f);
    text[len] = '\0';
    return text;
}

static int append_world_file(const char *name, const char *format, ...)
{
    char path[4096];
    FILE *f;
    va_list ap;

    world_path(path, sizeof path, name);
    f = fopen(path, "ab");
    if (f == NULL)
        return 0;
    va_start(ap, format);
    vfprintf(f, format, ap);
    va_end(ap);
    fclose(f);
    return 1;
}

static void load_lines(struct lines *l, const char *name)
{
    char *p, *end;

    l->line = NULL;
    l->count = 0;
    l->text = read_world_file(name);
    if (l->text == NULL)
        return;
    l->line = malloc((strlen(l->text) / 2 + 2) * sizeof *l->line);
    if (l->line == NULL)
        return;
    for (p = l->text; *p != '\0'; p = end) {
        end = strchr(p, '\n');
        if (end == NULL)
            end = p + strlen(p);
        else
            *end++ = '\0';
        p[strcspn(p, "\r")] = '\0';
        if (*p != '\0')
            l->line[l->count++] = p;
    }
}

static void free_lines(struct lines *l)
{
    free(l->line);
    free(l->text);
}

static char *copy_string(const char *s)
{
    char *copy = malloc(strlen(s) + 1);

    if (copy != NULL)
        strcpy(copy, s);
    return copy;
}

/* Avatar n (1-based; 0 = last) of avatars.txt, malloc'ed, or NULL. */
static char *avatar(int n)
{
    struct lines l;
    char *name = NULL;

    load_lines(&l, "avatars.txt");
    if (n == 0)
        n = l.count;
    if (n >= 1 && n <= l.count)
        name = copy_string(l.line[n - 1]);
    free_lines(&l);
    return name;
}

/* Title of an avatar's window, malloc'ed. */
static char *window_title(const char *name)
{
    struct lines l;
    size_t len = strlen(name);
    char *title = NULL;
    int i;

    load_lines(&l, "titles.txt");
    for (i = 0; i < l.count; i++)
        if (strncmp(l.line[i], name, len) == 0 && l.line[i][len] == '\t')
            title = l.line[i] + len + 1;
    if (title != NULL) {
        title = copy_string(title);
    } else {
        title = malloc(len + sizeof "VZones - ");
        if (title != NULL)
            sprintf(title, "VZones - %s", name);
    }
    free_lines(&l);
    return title;
}

/* ---- vzdapi.dll / vzdapiold.dll ---------------------------------------- */

int DapiStart(char *appName)
{
    append_world_file("dapi.log", "start %s\n", appName ? appName : "");
    return 1;
}

int DapiStop(void)
{
    append_world_file("dapi.log", "stop\n");
    return 0;
}

/* The last length - 1 characters of chat.txt; buffer is left alone. */
char *DapiGetText(char *buffer, int length, int timeout)
{
    char *text = read_world_file("chat.txt");
    char *start;
    int chars = 0;

    (void)buffer;
    (void)timeout;
    if (text == NULL)
        return copy_string("");
    /* Count UTF-8 characters back from the end, so none is cut in half. */
    start = text + strlen(text);
    while (start > text && chars < length - 1) {
        start--;
        if ((*start & 0xC0) != 0x80)
            chars++;
    }
    while ((*start & 0xC0) == 0x80)
        start++;
    memmove(text, start, strlen(start) + 1);
    return text;
}

int DapiSpeak(char *txt, int timeout)
{
    char *name = avatar(selected_window);

    (void)timeout;
    append_world_file("chat.txt", "%s: %s\r\n", name ? name : "Player",
                      txt ? txt : "");
    free(name);
    return 1;
}

int DapiESP(char *avatarName, char *txt, int timeout)
{
    (void)timeout;
    append_world_file("chat.txt", "ESP to %s: %s\r\n",
                      avatarName ? avatarName : "", txt ? txt : "");
    return 1;
}

int DapiIsButtonActive(short n)
{
    struct lines l;
    char *end;
    long number;
    int i, active = 0;

    load_lines(&l, "buttons.txt");
    for (i = 0; i < l.count && !active; i++) {
        number = strtol(l.line[i], &end, 10);
        if (end != l.line[i] && number == n)
            active = 1;
    }
    free_lines(&l);
    return active;
}

/* The avatars of avatars.txt joined by ",". */
char *DapiGetVZWindowList(char *buffer, int length, int timeout)
{
    struct lines l;
    char *list;
    size_t size = 1;
    int i;

    (void)buffer;
    (void)length;
    (void)timeout;
    load_lines(&l, "avatars.txt");
    for (i = 0; i < l.count; i++)
        size += strlen(l.line[i]) + 1;
    list = malloc(size);
    if (list != NULL) {
        list[0] = '\0';
        for (i = 0; i < l.count; i++) {
            if (i > 0)
                strcat(list, ",");
            strcat(list, l.line[i]);
        }
    }
    free_lines(&l);
    return list;
}

int DapiSetVZWindow(int n)
{
    char *name = avatar(n);

    selected_window = n;
    free(name);
    return name != NULL;
}

/* ---- user32 ------------------------------------------------------------- */

/*
 * A window's handle is the 1-based line of its avatar in avatars.txt.
 * FindWindowA(avatar, NULL) finds it by avatar, FindWindowA(NULL, title)
 * by title.
 */
int FindWindowA(char *className, char *windowName)
{
    struct lines l;
    char *title;
    int i, hwnd = 0;

    load_lines(&l, "avatars.txt");
    for (i = 0; i < l.count && hwnd == 0; i++) {
        if (className != NULL) {
            if (strcmp(l.line[i], className) == 0)
                hwnd = i + 1;
        } else if (windowName != NULL) {
            title = window_title(l.line[i]);
            if (title != NULL && strcmp(title, windowName) == 0)
                hwnd = i + 1;
            free(title);
        }
    }
    free_lines(&l);
    return hwnd;
}

int SetWindowTextA(int hwnd, char *text)
{
    char *name = avatar(hwnd);
    struct lines l;
    char path[4096];
    size_t len;
    FILE *f;
    int i;

    if (hwnd < 1 || name == NULL) {
        free(name);
        return 0;
    }
    len = strlen(name);
    load_lines(&l, "titles.txt");
    world_path(path, sizeof path, "titles.txt");
    f = fopen(path, "wb");
    if (f != NULL) {
        for (i = 0; i < l.count; i++)
            if (strncmp(l.line[i], name, len) != 0 || l.line[i][len] != '\t')
                fprintf(f, "%s\n", l.line[i]);
        /* A title is one line. */
        fprintf(f, "%s\t%.*s\n", name, text ? (int)strcspn(text, "\r\n") : 0,
                text ? text : "");
        fclose(f);
    }
    free_lines(&l);
    free(name);
    return f != NULL;
}

/* lParam is a number or a char * buffer, depending on the message. */
int SendMessageA(int hwnd, int msg, int wParam, intptr_t lParam)
{
    char *name, *title, *buffer = (char *)lParam;
    int len = 0;

    if (hwnd < 1 || (msg != WM_GETTEXT && msg != WM_GETTEXTLENGTH))
        return 0;
    name = avatar(hwnd);
    if (name == NULL)
        return 0;
    title = window_title(name);
    free(name);
    if (title == NULL)
        return 0;
    len = (int)strlen(title);
    if (msg == WM_GETTEXT) {
        if (buffer == NULL || wParam < 1) {
            len = 0;
        } else {
            if (len > wParam - 1) {
                len = wParam - 1;
                /* Do not cut a UTF-8 character in half. */
                while (len > 0 && (title[len] & 0xC0) == 0x80)
                    len--;
            }
            memcpy(buffer, title, len);
            buffer[len] = '\0';
        }
    }
    free(title);
    return len;
}

/* ---- winmm -------------------------------------------------------------- */

/* Logs an existing sound file's path (with '/' for '\\') to sounds.txt. */
int PlaySound(char *name, int hModule, int flags)
{
    char *path, *p;
    int played;

    (void)hModule;
    (void)flags;
    if (name == NULL || (path = copy_string(name)) == NULL)
        return 0;
    for (p = path; *p != '\0'; p++)
        if (*p == '\\')
            *p = '/';
    played = *path != '\0' && access(path, F_OK) == 0;
    if (played)
        append_world_file("sounds.txt", "%s\n", path);
    free(path);
    return played;
}
