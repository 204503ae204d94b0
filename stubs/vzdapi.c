/*
 * Stand-in for the world-chat client's vzdapi.dll, so that the program can run on a machine
 * without the client. It is not the client: the chat is a plain text file.
 *
 *   VZDAPI_CHAT    path of the chat file; the client counts as running while it exists
 *   VZDAPI_AVATAR  the name the program speaks under (default "Host")
 *
 * DapiSpeak appends "<avatar>: <text>", DapiESP appends "ESP to <name>: <text>", and
 * DapiGetText returns the end of the file. Other players are lines a person appends, such
 * as "ESP from Bob: $".
 *
 * Build: gcc -shared -fPIC -o libvzdapi.so vzdapi.c (Mono loads it for "vzdapi.dll" from the
 * program's folder).
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

static const char *chat_path(void)
{
    const char *path = getenv("VZDAPI_CHAT");
    return path ? path : "";
}

/* Mono copies a string argument back after the call, reading one byte for each character of
 * the managed string; with every non-ASCII character shortened to '?' those bytes are valid. */
static void shorten(char *text)
{
    char *out = text;
    for (unsigned char *in = (unsigned char *)text; *in; in++) {
        if (*in < 0x80)
            *out++ = (char)*in;
        else if ((*in & 0xC0) != 0x80)
            *out++ = '?';
    }
    *out = '\0';
}

static int append(const char *prefix, const char *middle, char *text)
{
    FILE *chat = fopen(chat_path(), "a");
    if (chat == NULL)
        return 0;
    fprintf(chat, "%s%s: %s\n", prefix, middle, text);
    fclose(chat);
    return 1;
}

int DapiStart(char *app_name)
{
    (void)app_name;
    return 1;
}

int DapiStop(void)
{
    return 1;
}

int DapiIsVZThere(void)
{
    return access(chat_path(), F_OK) == 0;
}

int DapiSpeak(char *text, int timeout)
{
    const char *avatar = getenv("VZDAPI_AVATAR");
    int ok = append("", avatar ? avatar : "Host", text);
    (void)timeout;
    shorten(text);
    return ok;
}

int DapiESP(char *avatar, char *text, int timeout)
{
    int ok = append("ESP to ", avatar, text);
    (void)timeout;
    shorten(avatar);
    shorten(text);
    return ok;
}

/* Returns the last `length` characters of the chat in memory from malloc, which Mono frees. */
char *DapiGetText(char *buffer, int length, int timeout)
{
    FILE *chat = fopen(chat_path(), "rb");
    char *text;
    long size = 0, start;
    int count = 0;
    (void)buffer;
    (void)timeout;
    if (chat != NULL) {
        fseek(chat, 0, SEEK_END);
        size = ftell(chat);
        rewind(chat);
    }
    text = malloc(size + 1);
    if (chat != NULL) {
        size = (long)fread(text, 1, size, chat);
        fclose(chat);
    }
    text[size] = '\0';
    start = size;
    while (start > 0 && count < length) {
        start--;
        if (((unsigned char)text[start] & 0xC0) != 0x80)
            count++;
    }
    memmove(text, text + start, size - start + 1);
    return text;
}
