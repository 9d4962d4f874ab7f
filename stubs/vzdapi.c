/*
 * Stand-in for the chat client's vzdapi.dll, which can't be had here: the six Dapi functions
 * that Form1.vb declares, over a plain transcript file of the room's chat instead of the chat
 * client. Build it beside SlotsHoster.exe as libvzdapi.so (Mono finds vzdapi.dll there):
 *     gcc -shared -fPIC -o libvzdapi.so vzdapi.c
 * The transcript is vzchat.txt in the current folder, or the path in VZDAPI_CHAT; the host's
 * avatar is VZDAPI_AVATAR, else Host. Other avatars talk by appending lines to the file:
 *     echo 'ESP from Anna: register me!' >> vzchat.txt
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

static const char *chat_file(void)
{
    const char *path = getenv("VZDAPI_CHAT");
    return path && *path ? path : "vzchat.txt";
}

static const char *avatar(void)
{
    const char *name = getenv("VZDAPI_AVATAR");
    return name && *name ? name : "Host";
}

static int append(const char *before, const char *name, const char *text)
{
    FILE *f = fopen(chat_file(), "a");
    if (!f)
        return 0;
    fprintf(f, "%s%s: %s\n", before, name, text);
    fclose(f);
    return 1;
}

int DapiStart(const char *app) { (void)app; return 1; }

int DapiStop(void) { return 1; }

/* The chat client counts as running while the transcript exists. */
int DapiIsVZThere(void) { return access(chat_file(), F_OK) == 0; }

int DapiSpeak(const char *text, int timeout) { (void)timeout; return append("", avatar(), text); }

int DapiESP(const char *name, const char *text, int timeout) { (void)timeout; return append("ESP to ", name, text); }

/* The newest length - 1 characters of the transcript, in memory from malloc that the caller frees. */
char *DapiGetText(char *buffer, int length, int timeout)
{
    (void)buffer; (void)timeout;
    long want = length > 0 ? length - 1 : 0, size = 0;
    FILE *f = fopen(chat_file(), "rb");
    if (f && fseek(f, 0, SEEK_END) == 0)
        size = ftell(f);
    if (size > want)
        size = want;
    char *text = malloc(size + 1);
    if (f && size > 0 && fseek(f, -size, SEEK_END) == 0)
        size = (long)fread(text, 1, size, f);
    else
        size = 0;
    text[size] = '\0';
    if (f)
        fclose(f);
    return text;
}
