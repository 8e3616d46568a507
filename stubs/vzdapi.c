/*
 * Stand-in for the world client's API (vzdapi.dll) and for the Windows window calls
 * (user32.dll) that Form1 makes on the client's "ESP Mail" pop-ups. It is not the real client:
 * the chat lives in a transcript file named by WORLD_CHAT, the host's avatar name comes from
 * WORLD_AVATAR (default "Host"), and the avatars who are away are named in WORLD_AWAY
 * (comma-separated). Built as libvzdapi.so; libuser32.so is a link to the same library, so the
 * ESPs it receives and the pop-ups it shows share one state.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdint.h>
#include <unistd.h>

#define MAX_POPUPS 256
#define FIRST_HANDLE 0x1000
#define GW_CHILD 5
#define WM_GETTEXT 0x0D
#define WM_GETTEXTLENGTH 0x0E
#define WM_LBUTTONDOWN 0x201
#define WM_LBUTTONUP 0x202

static int connected;

/* Pop-up i has the handle FIRST_HANDLE + 2 * i and its Cancel button the next one. */
static struct { int open; int pressed; char avatar[128]; } popups[MAX_POPUPS];
static int popup_count;

static const char *chat_file(void) { return getenv("WORLD_CHAT"); }

static const char *avatar(void)
{
    const char *name = getenv("WORLD_AVATAR");
    return name && *name ? name : "Host";
}

static int append_line(const char *prefix, const char *text)
{
    const char *path = chat_file();
    FILE *f;
    if (!connected || !path || !(f = fopen(path, "a")))
        return 0;
    fprintf(f, "%s%s\n", prefix, text ? text : "");
    fclose(f);
    return 1;
}

int DapiIsVZThere(void)
{
    const char *path = chat_file();
    return path && access(path, F_OK) == 0;
}

int DapiStart(const char *app_name)
{
    (void)app_name;
    connected = DapiIsVZThere();
    return connected;
}

int DapiStop(void)
{
    connected = 0;
    return 1;
}

int DapiSpeak(char *text, int timeout)
{
    char prefix[160];
    (void)timeout;
    snprintf(prefix, sizeof prefix, "%s: ", avatar());
    return append_line(prefix, text);
}

static int is_away(const char *name)
{
    const char *away = getenv("WORLD_AWAY");
    size_t len = strlen(name);
    while (away && *away) {
        const char *end = strchr(away, ',');
        size_t n = end ? (size_t)(end - away) : strlen(away);
        if (n == len && strncmp(away, name, n) == 0)
            return 1;
        away = end ? end + 1 : NULL;
    }
    return 0;
}

int DapiESP(char *name, char *text, int timeout)
{
    char prefix[160];
    int ok;
    (void)timeout;
    snprintf(prefix, sizeof prefix, "ESP to %s: ", name);
    ok = append_line(prefix, text);
    if (ok && is_away(name) && popup_count < MAX_POPUPS) {
        popups[popup_count].open = 1;
        popups[popup_count].pressed = 0;
        snprintf(popups[popup_count].avatar, sizeof popups[0].avatar, "%s", name);
        popup_count++;
        fprintf(stderr, "vzdapi stand-in: ESP Mail pop-up opened for %s\n", name);
    }
    return ok;
}

/* The newest text of the transcript, at most length bytes, in memory that the caller frees. */
char *DapiGetText(char *buffer, int length, int timeout)
{
    const char *path = chat_file();
    FILE *f = path ? fopen(path, "rb") : NULL;
    char *text;
    long size = 0, start;
    (void)buffer; (void)timeout;
    if (f) {
        fseek(f, 0, SEEK_END);
        size = ftell(f);
    }
    start = size > length && length >= 0 ? size - length : 0;
    text = malloc(size - start + 1);
    if (f) {
        fseek(f, start, SEEK_SET);
        size = start + (long)fread(text, 1, size - start, f);
        fclose(f);
    }
    text[size - start] = '\0';
    return text;
}

/* Windows' window calls, on the pop-ups that DapiESP opened. */
static int popup_of(intptr_t handle, int *is_button)
{
    intptr_t i = (handle - FIRST_HANDLE) / 2;
    if (handle < FIRST_HANDLE || i >= popup_count || !popups[i].open)
        return -1;
    *is_button = (handle - FIRST_HANDLE) % 2;
    return (int)i;
}

intptr_t FindWindowA(const char *class_name, const char *window_name)
{
    int i;
    (void)class_name;
    if (!window_name || strcmp(window_name, "ESP Mail") != 0)
        return 0;
    for (i = 0; i < popup_count; i++)
        if (popups[i].open)
            return FIRST_HANDLE + 2 * i;
    return 0;
}

intptr_t GetWindow(intptr_t handle, unsigned int command)
{
    int is_button, i = popup_of(handle, &is_button);
    if (i >= 0 && !is_button && command == GW_CHILD)
        return handle + 1;
    return 0; /* a button has no child, and no window a next sibling (GW_HWNDNEXT) */
}

intptr_t SendMessage(intptr_t handle, int message, intptr_t wparam, intptr_t lparam)
{
    int is_button, i = popup_of(handle, &is_button);
    const char *caption;
    if (i < 0)
        return 0;
    caption = is_button ? "Cancel" : "ESP Mail";
    switch (message) {
    case WM_GETTEXTLENGTH:
        return (intptr_t)strlen(caption);
    case WM_GETTEXT:
        snprintf((char *)lparam, (size_t)(int)wparam, "%s", caption);
        return (intptr_t)strlen((char *)lparam);
    case WM_LBUTTONDOWN:
        popups[i].pressed = is_button;
        return 0;
    case WM_LBUTTONUP:
        if (is_button && popups[i].pressed) {
            popups[i].open = 0;
            fprintf(stderr, "vzdapi stand-in: ESP Mail pop-up for %s cancelled\n", popups[i].avatar);
        }
        return 0;
    }
    return 0;
}

int PostMessageA(intptr_t handle, int message, int wparam, int lparam)
{
    SendMessage(handle, message, wparam, lparam);
    return 1;
}
