/* Stand-in for vzdapi.dll, the chat-world client's API, which can't be had here: not the real
 * client. Its world is a plain text chat log named by the environment variable VZDAPI_CHAT; the
 * game's host is whoever writes the host's lines into that file. It holds only the seven
 * functions that Form1.vb declares. Built by src/MasterMind.vbproj into libvzdapi.so. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static FILE *open_chat(const char *mode)
{
    const char *path = getenv("VZDAPI_CHAT");
    return path ? fopen(path, mode) : NULL;
}

int DapiStart(const char *appName) { return 1; }

int DapiStop(void) { return 1; }

/* The client runs while the chat log exists. */
int DapiIsVZThere(void)
{
    FILE *f = open_chat("r");
    if (!f) return 0;
    fclose(f);
    return 1;
}

/* The chat log's text, its last `length` characters when it is longer; Mono frees it. */
char *DapiGetText(const char *buffer, int length, int timeout)
{
    FILE *f = open_chat("rb");
    if (!f) return strdup("");
    fseek(f, 0, SEEK_END);
    long size = ftell(f);
    long start = size > length ? size - length : 0;
    char *text = malloc(size - start + 1);
    fseek(f, start, SEEK_SET);
    size_t n = fread(text, 1, size - start, f);
    text[n] = '\0';
    fclose(f);
    return text;
}

/* Appends one chat line, starting a new line if the log does not end with one. */
static int append_line(const char *prefix, const char *txt)
{
    FILE *f = open_chat("a+");
    if (!f) return 0;
    fseek(f, 0, SEEK_END);
    if (ftell(f) > 0) {
        fseek(f, -1, SEEK_END);
        if (fgetc(f) != '\n') fputc('\n', f);
    }
    fprintf(f, "%s%s\n", prefix, txt);
    fclose(f);
    return 1;
}

int DapiSpeak(const char *txt, int timeout) { return append_line("Player: ", txt); }

int DapiESP(const char *avatar, const char *txt, int timeout)
{
    char prefix[256];
    snprintf(prefix, sizeof prefix, "ESP to %s: ", avatar);
    return append_line(prefix, txt);
}

/* Button n is active when it is listed in VZDAPI_BUTTONS, numbers separated by commas. */
int DapiIsButtonActive(short n)
{
    const char *list = getenv("VZDAPI_BUTTONS");
    while (list && *list) {
        if (atoi(list) == n) return 1;
        list = strchr(list, ',');
        if (list) list++;
    }
    return 0;
}
